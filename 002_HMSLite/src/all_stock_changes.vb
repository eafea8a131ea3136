' Lets staff review and edit stock figures in a grid, save the changed rows to the inventory
' table, and view a stock movement summary. The radio buttons pick which inventory rows
' loadallvalues puts into MetroGrid1. Columns 3 and 4 both start with the stored quantity, so
' column 3 keeps the starting figure while column 4 takes the edit. The save button checks the
' expiry and quantity cells, then approvechanges starts BackgroundWorker1; its DoWork compares
' each row with the database and writes the update, the journal postings through post_to_journal
' and a stockupdates entry through stockupdates_made. A second view, loadstocktrail, builds
' per-product movement totals into ListView1, which offers exact-name search and a context menu
' that opens other forms.
Imports System.Globalization
Imports MySql.Data.MySqlClient
Imports Excel = Microsoft.Office.Interop.Excel

Public Class all_stock_changes

    Dim mysqlconn As MySqlConnection
    Dim sqlstr As String
    Dim sql As String
    ''' <summary>
    ''' DoWork reuses cmd and dr for each row's lookup. loadallvalues, stockupdates_made and
    ''' loadstocktrail declare locals with the same names, which hide these fields inside those
    ''' methods.
    ''' </summary>
    Dim cmd As MySqlCommand
    Dim dr As MySqlDataReader

    Private Sub all_stock_changes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Checking RadioButton1 raises RadioButton1_CheckedChanged when it was not already
        ' checked, so the first grid load (all inventory rows) happens here and not in Shown.
        RadioButton1.Checked = True

    End Sub

    ''' <summary>
    ''' Jumps to the first row whose product name (column 2) starts with the typed text, ignoring
    ''' case. Only the first match is selected. Empty text matches row 0, because every string
    ''' starts with the empty string.
    ''' </summary>
    Private Sub MetroTextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MetroTextBox1.TextChanged

        Dim SearchItem As String
        SearchItem = MetroTextBox1.Text

        For i As Integer = 0 To MetroGrid1.Rows.Count - 1
            If MetroGrid1.Rows(i).Cells(2).Value.ToString().StartsWith(SearchItem, True, CultureInfo.InvariantCulture) = True Then
                MetroGrid1.ClearSelection()
                MetroGrid1.Rows(i).Cells(2).Selected = True
                Exit Sub
            End If
        Next
    End Sub
    ''' <summary>
    ''' Refills MetroGrid1 from inventory. notnot chooses the row set: 1 is every item ordered by
    ''' name, 2 is items whose productname appears in sales, and 3 is items that never appear in
    ''' sales. The wait form is shown for the whole load and closed on both the success and the
    ''' error path.
    ''' </summary>
    Public Sub loadallvalues(ByVal notnot As Integer)
        Dim mysqlconn As MySqlConnection
        Dim sqlstring As String
        Dim cmd As New MySqlCommand
        Dim adp As New MySqlDataAdapter
        Dim dt As New DataTable
        mysqlconn = New MySqlConnection
        mysqlconn.ConnectionString = connection_module.connection
        DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
        Try

            If mysqlconn.State = ConnectionState.Closed Then
                mysqlconn.Open()
            End If

            ' Existing rows are cleared before the fill, so the grid shows only the set chosen
            ' this time, and the row index i lines up with the DataTable index.
            MetroGrid1.Rows.Clear()
            If notnot = 1 Then
                sqlstring = "select itemcode,productname,qty,uom,costprice,sellingprice,expiringdate from inventory order by productname Asc"
            ElseIf notnot = 2 Then
                ' Grouping by a.productname keeps one row per product name, even when inventory
                ' holds several rows with that name.
                sqlstring = "select a.itemcode,a.productname,a.qty,a.uom,a.costprice,a.sellingprice,a.expiringdate from inventory a where a.productname in (select productname from sales) group by a.productname order by a.productname"
            ElseIf notnot = 3 Then
                sqlstring = "select a.itemcode,a.productname,a.qty,a.uom,a.costprice,a.sellingprice,a.expiringdate from inventory a where a.productname not in (select productname from sales) group by a.productname order by a.productname"
            End If
            With cmd
                .CommandText = sqlstring
                .Connection = mysqlconn

            End With
            With adp
                .SelectCommand = cmd
                .Fill(dt)

            End With

            ' Column 0 is a running number starting at 1 that is not read from the database. A
            ' three-row result shows 1, 2 and 3.
            Dim serialno As Integer = 1
            For i As Integer = 0 To dt.Rows.Count - 1
                MetroGrid1.Rows.Add()
                With MetroGrid1
                    .Font = New Font("tahoma", 11)
                    .GridColor = Color.Black
                    .Rows(i).Cells(0).Value = serialno
                    .Rows(i).Cells(1).Value = dt.Rows(i).Item("itemcode")
                    .Rows(i).Cells(2).Value = dt.Rows(i).Item("productname")
                    ' Column 3 keeps the loaded quantity as the baseline. DoWork compares it with
                    ' the edited column 4 to choose the journal direction.
                    .Rows(i).Cells(3).Value = dt.Rows(i).Item("qty")
                    .Rows(i).Cells(4).Value = dt.Rows(i).Item("qty")
                    .Rows(i).Cells(5).Value = dt.Rows(i).Item("uom")
                    .Rows(i).Cells(6).Value = dt.Rows(i).Item("costprice")
                    .Rows(i).Cells(7).Value = dt.Rows(i).Item("sellingprice")
                    .Rows(i).Cells(8).Value = dt.Rows(i).Item("expiringdate")
                End With
                serialno = serialno + 1
            Next
            MetroGrid1.AutoResizeRows()

            If mysqlconn.State = ConnectionState.Open Then
                mysqlconn.Close()
            End If
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            Me.Refresh()
        Catch ex As Exception
            If mysqlconn.State = ConnectionState.Open Then
                mysqlconn.Close()
            End If
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub all_stock_changes_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown


    End Sub
    ''' <summary>
    ''' Starts the save only when the worker is idle and the grid has rows. A second click during a
    ''' save is ignored. The progress bar maximum equals the row count because DoWork adds 1 for
    ''' every row, changed or not.
    ''' </summary>
    Public Sub approvechanges()
        If BackgroundWorker1.IsBusy Then
            Exit Sub
        Else
            If MetroGrid1.Rows.Count > 0 Then
                MetroProgressBar1.Maximum = MetroGrid1.Rows.Count
                BackgroundWorker1.RunWorkerAsync()

            End If
        End If
    End Sub

    ''' <summary>
    ''' For each grid row this reads the stored row by itemcode and productname and compares it with
    ''' the grid. Only changed rows get an inventory update, journal postings and a stockupdates log
    ''' entry. It reads the grid and moves the bar, so it runs on the form's thread, as lab_screen's
    ''' loaders do.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' BackgroundWorker calls DoWork on a pool thread, so the method re-enters itself through
        ' Invoke and returns. The same DoWorkEventArgs is passed along, so setting e.Cancel in the
        ' inner call still reaches RunWorkerCompleted.
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Sub() BackgroundWorker1_DoWork(sender, e)))
            Return
        End If
        Try
            Dim olddate As Date = Now
            Dim mysqldate As String = olddate.ToString("yyyy-MM-dd     hh:mm tt")

            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Saving and Making changes")
            Dim mysqlconn As New MySqlConnection(connection)
            If mysqlconn.State = ConnectionState.Closed Then
                mysqlconn.Open()
            End If
            ' mysqlconn2 carries both the per-row lookup and the update. It is opened and closed
            ' around each use so that the reader is closed before the update runs on the same
            ' connection.
            Dim mysqlconn2 As New MySqlConnection
            mysqlconn2.ConnectionString = connection
            Dim cmda As New MySqlCommand
            cmda.Connection = mysqlconn

            Dim dt As New DataTable
            Dim cmd1 As New MySqlCommand()
            'CHECK IF THERES ANY CHANGE 1ST BY ITEM CODE
            For i As Integer = 0 To MetroGrid1.Rows.Count - 1

                ' oldqty starts at 0 and the other old values keep their defaults if no inventory
                ' row matches the itemcode and productname pair. The comparison below then runs
                ' against those defaults.
                Dim oldqty As Integer = 0
                Dim olduom As String
                Dim oldcostprice As Decimal
                Dim oldsellprice As Decimal
                Dim oldexpirydate As String
                Dim selstr As String = "SELECT uom,qty,costprice,sellingprice,expiringdate from inventory WHERE itemcode =@itemcode and productname = @productname"
                If mysqlconn2.State = ConnectionState.Closed Then
                    mysqlconn2.Open()
                End If
                cmd = New MySqlCommand(selstr, mysqlconn2)
                cmd.Parameters.AddWithValue("@productname", MetroGrid1.Rows(i).Cells(2).Value)
                cmd.Parameters.AddWithValue("@itemcode", MetroGrid1.Rows(i).Cells(1).Value)

                dr = cmd.ExecuteReader
                If dr.Read Then
                    olduom = dr.Item("uom")
                    oldqty = dr.Item("qty")
                    oldcostprice = dr.Item("costprice")
                    oldsellprice = dr.Item("sellingprice")
                    oldexpirydate = dr.Item("expiringdate")

                End If
                dr.Close()
                If mysqlconn2.State = ConnectionState.Open Then
                    mysqlconn2.Close()
                End If
                cmd.Dispose()
                Dim itemcode = MetroGrid1.Rows(i).Cells(1).Value
                Dim itemdesc = MetroGrid1.Rows(i).Cells(2).Value
                Dim qty As Integer = MetroGrid1.Rows(i).Cells(3).Value
                Dim newqty = MetroGrid1.Rows(i).Cells(4).Value
                Dim uom = MetroGrid1.Rows(i).Cells(5).Value
                Dim costprice = MetroGrid1.Rows(i).Cells(6).Value
                Dim sellprice = MetroGrid1.Rows(i).Cells(7).Value
                Dim expirydate = MetroGrid1.Rows(i).Cells(8).Value
                ' And (not AndAlso) evaluates all five comparisons. Only an exact match on uom,
                ' cost, selling price, edited quantity and expiry skips the row. A price-only edit
                ' still counts as a change.
                If uom = olduom And costprice = oldcostprice And sellprice = oldsellprice And newqty = oldqty And expirydate = oldexpirydate Then

                    MetroProgressBar1.Value += 1
                Else


                    Dim cmd2 As New MySqlCommand
                    Try
                        With cmd2
                            .CommandText = "update inventory set qty=@qty,uom=@uom,costprice=@costprice,sellingprice =@sellingprice,expiringdate=@expiringdate where itemcode=@itemcode and productname =@productname "
                            .Connection = mysqlconn2
                            .CommandType = CommandType.Text
                            .Parameters.AddWithValue("@qty", newqty)
                            .Parameters.AddWithValue("@uom", uom)
                            .Parameters.AddWithValue("@costprice", costprice)
                            .Parameters.AddWithValue("@sellingprice", sellprice)
                            .Parameters.AddWithValue("@expiringdate", expirydate)
                            .Parameters.AddWithValue("@itemcode", itemcode)
                            .Parameters.AddWithValue("@productname", itemdesc)

                        End With
                        Try
                            If mysqlconn2.State = ConnectionState.Closed Then
                                mysqlconn2.Open()
                            End If

                            cmd2.ExecuteNonQuery()
                            mysqlconn2.Close()

                            ' The journal direction and amount come from the grid's baseline
                            ' quantity (column 3), not from the database value. Example: baseline
                            ' 10, edited 15, cost 2.50 gives difference 5 and amount 12.50, posted
                            ' under an "SA" reference. A drop from 10 to 7 gives difference 3 and
                            ' amount 7.50 under "SD". An equal quantity posts nothing.
                            If newqty > qty Then
                                Dim difference As Integer = newqty - qty
                                ' Each pair of postings puts the same amount once in the fifth and
                                ' once in the sixth argument on different accounts, with a
                                ' reference built from the current time. The cost used is the
                                ' grid's column 6, which may itself be the edited value.
                                post_to_journal(Date.Now.ToString("MM/dd/yyyy"), "General Journal", "SA" & Date.Now.ToString("ddMMyyyyhhmmss"), "000002-INVENTORY ACCOUNT", 0, (difference * MetroGrid1.Rows(i).Cells(6).Value), "Receiving Stock", currentlyloggedInusername)
                                post_to_journal(Date.Now.ToString("MM/dd/yyyy"), "General Journal", "SA" & Date.Now.ToString("ddMMyyyyhhmmss"), "000001-CASH ACCOUNT", (difference * MetroGrid1.Rows(i).Cells(6).Value), 0, "Receiving Stock", currentlyloggedInusername)

                            ElseIf newqty < qty Then
                                Dim difference As Integer = qty - newqty
                                post_to_journal(Date.Now.ToString("MM/dd/yyyy"), "General Journal", "SD" & Date.Now.ToString("ddMMyyyyhhmmss"), "000008-STOCK UPDATE DEDUCTIONS", 0, (difference * MetroGrid1.Rows(i).Cells(6).Value), "Stock Deduction", currentlyloggedInusername)
                                post_to_journal(Date.Now.ToString("MM/dd/yyyy"), "General Journal", "SD" & Date.Now.ToString("ddMMyyyyhhmmss"), "000002-INVENTORY ACCOUNT", (difference * MetroGrid1.Rows(i).Cells(6).Value), 0, "Stock Deduction", currentlyloggedInusername)

                            End If


                        Catch myerror As MySqlException
                            If mysqlconn.State = ConnectionState.Open Then
                                mysqlconn.Close()
                            End If
                            If mysqlconn2.State = ConnectionState.Open Then
                                mysqlconn2.Close()
                            End If
                            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                            MsgBox(myerror.ToString)
                            ' A database error stops the loop at this row. Rows before it already
                            ' have their updates, postings and log entries written. Setting Cancel
                            ' keeps RunWorkerCompleted from closing the form.
                            e.Cancel = True
                            Exit Sub
                        Finally

                        End Try
                    Finally
                        If cmd2 IsNot Nothing Then
                            cmd2.Dispose()
                        End If
                    End Try
                    ' The log entry uses the database's old quantity and the edited quantity. This
                    ' runs after the update succeeded, and stockupdates_made reports its own
                    ' errors without stopping the loop.
                    stockupdates_made(itemdesc, newqty, uom, costprice, sellprice, oldqty, olduom, oldsellprice, oldcostprice)
                    MetroProgressBar1.Value += 1

                End If
            Next
            cmda.Dispose()
            If mysqlconn.State = ConnectionState.Open Then
                mysqlconn.Close()
            End If
            If mysqlconn2.State = ConnectionState.Open Then
                mysqlconn2.Close()
            End If
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
        Catch ex As MySqlException
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            MsgBox(ex.ToString)
            e.Cancel = True
        End Try

   
    End Sub

    ''' <summary>
    ''' Runs after DoWork however it ended. It resets the bar and, when the save finished, closes
    ''' the form rather than reloading the grid.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        MetroProgressBar1.Value = 0
        If e.Error IsNot Nothing Then
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            MsgBox(e.Error.ToString)
        ElseIf Not e.Cancelled Then
            MsgBox("Process Completed", MsgBoxStyle.OkOnly)
            Me.Close()
        End If
    End Sub

  
    ''' <summary>
    ''' Checks every row before saving. The expiry (column 8) must be "n/a" or parse exactly as
    ''' MM/yy, for example "05/27"; "13/27" fails. The edited quantity (column 4) must parse as
    ''' Int32. Bad rows turn OrangeRed, and a row can be reset to White by the date check and then
    ''' turned red by the quantity check. Date errors are reported ahead of quantity errors, and the
    ''' save starts only when both counts are zero.
    ''' </summary>
    Private Sub ITalk_Button_21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ITalk_Button_21.Click
        Dim errorcount As Integer = 0
        Dim errorqty As Integer = 0
        Dim d As DateTime

        For i As Integer = 0 To MetroGrid1.Rows.Count - 1
            If MetroGrid1.Rows(i).Cells(8).Value = "n/a" Then
            Else
                If DateTime.TryParseExact(MetroGrid1.Rows(i).Cells(8).Value, "MM/yy",
                                          CultureInfo.InstalledUICulture, DateTimeStyles.None, d) Then
                    MetroGrid1.Rows(i).DefaultCellStyle.BackColor = Color.White

                Else

                    MetroGrid1.Rows(i).DefaultCellStyle.BackColor = Color.OrangeRed
                    errorcount = errorcount + 1
                End If
            End If

            Dim errqty As Integer
            If Int32.TryParse(MetroGrid1.Rows(i).Cells(4).Value,
                            errqty) Then

            Else
                MetroGrid1.Rows(i).DefaultCellStyle.BackColor = Color.OrangeRed
                errorqty = errorqty + 1
            End If
        Next

        If errorcount > 0 Then
            MsgBox("Some Expiring Dates are not in the right format", MsgBoxStyle.Exclamation, "")
        ElseIf errorqty > 0 Then
            MsgBox("Some quantities are not in the right format", MsgBoxStyle.Exclamation, "")
        Else
            approvechanges()
        End If
    End Sub
    ''' <summary>
    ''' Marks rows LightSalmon when the product name holds any character from charsToTrim at a
    ''' position after the first, or when the edited quantity will not convert to Int32. Only s &gt;
    ''' 0 is flagged, so a character at index 0 or one that is absent (-1) passes. Exit For leaves
    ''' only the character loop and moves on to the next row.
    ''' </summary>
    Public Sub validateqtyandproduct()
        Dim s As Integer = 0

        For i As Integer = 0 To MetroGrid1.Rows.Count - 1
            For Each c As Char In charsToTrim
                s = 0
                s = MetroGrid1.Rows(i).Cells(2).Value.ToString.IndexOf(c)

                If s > 0 Then
                    MetroGrid1.Rows(i).DefaultCellStyle.BackColor = Color.LightSalmon

                    Exit For
                Else
                    MetroGrid1.Rows(i).DefaultCellStyle.BackColor = Color.White
                    Try
                        Dim iSomeIntegerVariable As Integer = System.Convert.ToInt32(MetroGrid1.Rows(i).Cells(4).Value)
                        MetroGrid1.Rows(i).DefaultCellStyle.BackColor = Color.White
                    Catch ex As Exception
                        MetroGrid1.Rows(i).DefaultCellStyle.BackColor = Color.LightSalmon
                        Exit For
                    End Try
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Writes one stockupdates row for a saved change. Quantities arrive as strings and are
    ''' converted implicitly to compute the difference. Example: oldqty "10", qty "7" gives diffqty
    ''' -3, stored as 3 with status "Adjusting Out". Equal quantities, for instance when only a
    ''' price changed, store 0 as "Adjusting In".
    ''' </summary>
    Public Sub stockupdates_made(ByVal itemdesc As String, ByVal qty As String, ByVal uom As String, ByVal costprice As String, ByVal sellprice As String, ByVal oldqty As String, ByVal olduom As String, ByVal oldsellprice As String, ByVal oldcostprice As String)
        Dim cmd As New MySqlCommand
        Dim action As String
        Dim datenow As Date = Now
        Dim mysqldate As String = datenow.ToString("yyyy-MM-dd hh:mm tt")
        Dim diffqty As Integer = qty - oldqty
        Dim mysqlconn As MySqlConnection
        mysqlconn = New MySqlConnection
        mysqlconn.ConnectionString = connection


        If diffqty > 0 Then
            action = "Adjusting In"
        ElseIf diffqty < 0 Then
            action = "Adjusting Out"
            diffqty = -1 * diffqty
        Else
            action = "Adjusting In"
        End If

        Dim cmd3 As New MySqlCommand
        Try
            With cmd3
                .CommandText = "INSERT INTO stockupdates (productName,uom,qty,costprice,sellingprice,dateupdated,updatedby,status,olduom,oldqty,oldcostprice,oldsellingprice) values (@productName,@uom,@qty,@costprice,@sellingprice,@dateupdated,@updatedby,@status,@olduom,@oldqty,@oldcostprice,@oldsellingprice)"
                .Connection = mysqlconn
                .CommandType = CommandType.Text
                .Parameters.AddWithValue("@productname", itemdesc)
                .Parameters.AddWithValue("@qty", diffqty)
                .Parameters.AddWithValue("@costprice", costprice)
                .Parameters.AddWithValue("@sellingprice", sellprice)
                .Parameters.AddWithValue("@uom", uom)
                ' The timestamp is stored as text in a 12-hour form with an AM/PM suffix, not as a
                ' date value.
                .Parameters.AddWithValue("@dateupdated", datenow.ToString("yyyy-MM-dd hh:mm:ss tt"))
                .Parameters.AddWithValue("@updatedby", currentlyloggedInusername)
                .Parameters.AddWithValue("@status", action)
                .Parameters.AddWithValue("@olduom", olduom)
                .Parameters.AddWithValue("@oldqty", oldqty)
                .Parameters.AddWithValue("@oldcostprice", oldcostprice)
                .Parameters.AddWithValue("@oldsellingprice", oldsellprice)
            End With
            Try
             

                If mysqlconn.State = ConnectionState.Closed Then
                    mysqlconn.Open()
                End If


                cmd3.ExecuteNonQuery()
                mysqlconn.Close()


            Catch myerror As MySqlException
                If mysqlconn.State = ConnectionState.Open Then
                    mysqlconn.Close()
                End If
                ' Errors here show a message and return without signalling the caller, so DoWork
                ' goes on to the next row.
                MsgBox(myerror.ToString)
                Exit Sub
            End Try
        Finally

            If cmd3 IsNot Nothing Then
                cmd3.Dispose()
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Exports the grid to a new Excel workbook through COM interop. Headers go in row 1 and data
    ''' from row 2, so grid row r lands on sheet row r + 2. The data loop copies exactly nine cells
    ''' per row, while the header loop writes one cell per grid column.
    ''' </summary>
    Public Sub forstocktake()
        If Me.MetroGrid1.Rows.Count > 0 Then
            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
            DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Exporting Excel")
            Dim x As Integer

            'Start Excel and get Application object.
            Dim ExcelGuid As New Guid("00024500-0000-0000-C000-000000000046")
            Dim oExcel As Excel.Application = System.Activator.CreateInstance(GetType(Excel.Application))
            Dim obook As Excel.Workbook
            Dim osheet As Excel.Worksheet
            'Get a new workbook.
            Dim nullobj As Object = System.Reflection.Missing.Value
            If oExcel Is Nothing Then
                DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
                MessageBox.Show("Excel is not properly installed!!")
                Exit Sub
            End If
            obook = oExcel.Workbooks.Add(nullobj)

            'Add table headers going cell by cell.
            osheet = obook.Sheets("Sheet1")
            x = 1
            For index = 0 To MetroGrid1.Columns.Count - 1
                osheet.Cells(1, x) = Me.MetroGrid1.Columns(index).HeaderText
                x = x + 1
                DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Creating columns")
            Next

            For r = 0 To MetroGrid1.Rows.Count - 1
             
                osheet.Cells(r + 2, 1) = Me.MetroGrid1.Rows(r).Cells(0).Value
                osheet.Cells(r + 2, 2) = Me.MetroGrid1.Rows(r).Cells(1).Value
                osheet.Cells(r + 2, 3) = Me.MetroGrid1.Rows(r).Cells(2).Value
                osheet.Cells(r + 2, 4) = Me.MetroGrid1.Rows(r).Cells(3).Value
                osheet.Cells(r + 2, 5) = Me.MetroGrid1.Rows(r).Cells(4).Value
                osheet.Cells(r + 2, 6) = Me.MetroGrid1.Rows(r).Cells(5).Value
                osheet.Cells(r + 2, 7) = Me.MetroGrid1.Rows(r).Cells(6).Value
                osheet.Cells(r + 2, 8) = Me.MetroGrid1.Rows(r).Cells(7).Value
                osheet.Cells(r + 2, 9) = Me.MetroGrid1.Rows(r).Cells(8).Value
                DevExpress.XtraSplashScreen.SplashScreenManager.Default.SetWaitFormDescription("Inserting values")
            Next
            Dim savefiledialog As New SaveFileDialog
            savefiledialog.Filter = "Excel Files (*.xlsx)|*.xlsx"
            savefiledialog.FilterIndex = 1
            savefiledialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            savefiledialog.FileName = "StockTake_" + DateTime.Now.ToString("ddMMyyhhmm")
            Dim exportfilename As String = ""


            osheet.Columns.AutoFit()
            oExcel.Visible = False
            oExcel.Application.DisplayAlerts = False
            ' The sheet is renamed with a timestamp to the minute, for example
            ' "StockTake-0103251430".
            osheet.Name = "StockTake-" + DateTime.Now.ToString("ddMMyyhhmm")
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            ' The file is saved only when the user confirms the dialog. The workbook is closed and
            ' Excel quit in either case, so a cancelled dialog discards the export.
            If savefiledialog.ShowDialog() = DialogResult.OK Then
                exportfilename = savefiledialog.FileName
                osheet.SaveAs(exportfilename)
            End If
            obook.Close()
            oExcel.Quit()
            releaseObject(oExcel)
            releaseObject(obook)
            releaseObject(osheet)

        Else
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            MsgBox("Sorry, nothing to export", MsgBoxStyle.Exclamation, "")
        End If
    End Sub
    ''' <summary>
    ''' Releases a COM reference to Excel. GC.Collect in Finally runs whether or not the release
    ''' threw.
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
    Private Sub ITalk_Button_213_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ITalk_Button_213.Click
        forstocktake()
    End Sub

    ''' <summary>
    ''' Runs the same expiry and quantity checks as the save button on any header click, only
    ''' recolouring rows and warning. Any exception in the check is swallowed.
    ''' </summary>
    Private Sub MetroGrid1_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles MetroGrid1.ColumnHeaderMouseClick
        Try


            Dim errorcount As Integer = 0
            Dim errorqty As Integer = 0
            Dim d As DateTime

            For i As Integer = 0 To MetroGrid1.Rows.Count - 1
                If MetroGrid1.Rows(i).Cells(8).Value = "n/a" Then
                Else
                    If DateTime.TryParseExact(MetroGrid1.Rows(i).Cells(8).Value, "MM/yy",
                                              CultureInfo.InstalledUICulture, DateTimeStyles.None, d) Then
                        MetroGrid1.Rows(i).DefaultCellStyle.BackColor = Color.White

                    Else

                        MetroGrid1.Rows(i).DefaultCellStyle.BackColor = Color.OrangeRed
                        errorcount = errorcount + 1
                    End If
                End If

                Dim errqty As Integer
                If Int32.TryParse(MetroGrid1.Rows(i).Cells(4).Value,
                                errqty) Then

                Else
                    MetroGrid1.Rows(i).DefaultCellStyle.BackColor = Color.OrangeRed
                    errorqty = errorqty + 1
                End If
            Next

            If errorcount > 0 Then
                MsgBox("Some Expiring Dates are not in the right format", MsgBoxStyle.Exclamation, "")
            ElseIf errorqty > 0 Then
                MsgBox("Some quantities are not in the right format", MsgBoxStyle.Exclamation, "")
            Else
               
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If Me.RadioButton1.Checked = True Then
            loadallvalues(1)
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If Me.RadioButton2.Checked = True Then
            loadallvalues(2)
        End If
    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If Me.RadioButton3.Checked = True Then
            loadallvalues(3)

        End If
    End Sub

    ''' <summary>
    ''' Builds the stock movement summary into ListView1 and fills MetroTextBox6's autocomplete list
    ''' with product names. ITalk_Button_11 is disabled while loading and re-enabled on both paths.
    ''' </summary>
    Public Sub loadstocktrail()
        Dim mysqlconn3 As New MySqlConnection
        Try


            DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
            Me.ITalk_Button_11.Enabled = False
            Dim search As String = ""
            Dim qstr As String

            mysqlconn3.ConnectionString = connection
            mysqlconn3.Open()

            Dim i As Integer = 1
            ListView1.Items.Clear()
            ' One multi-statement batch rebuilds three work tables. adjust_In holds per-product
            ' "Adjusting In" totals from stockupdates plus stocktrail quantities, adjust_Out holds
            ' "Adjusting Out" totals, and temp2 holds sales totals. The final union covers four
            ' cases: sold with ins and outs, ins only, ins and outs but unsold, and sold with ins
            ' but no outs. Each branch needs an adjust_In row, so a product without one is not
            ' listed. Missing outs or sales show as 0.
            qstr = "drop table if EXISTS adjust_In;create table adjust_In as select productname,genericname,sum(Adjusted_Qty) as qty,status from (select productname,genericname,SUM(qty) as Adjusted_Qty,status from stockupdates where `status`='Adjusting In' GROUP BY CONCAT(productname) union select productname,genericname,sum(qty),'Adjusting In' as status from stocktrail GROUP BY CONCAT(productname)) as a GROUP BY CONCAT(productname);drop table if EXISTS adjust_Out;create table adjust_Out as select productname,genericname,sum(Adjusted_Qty) as qty,status from(select productname,genericname,SUM(qty) as Adjusted_Qty,status from stockupdates where `status`='Adjusting Out' GROUP BY CONCAT(productname)) as b GROUP BY productname;drop table if EXISTS temp2;CREATE TABLE temp2 AS select productname as PRODNAME,sum(Qty) as QTYSOLD from (SELECT productname, SUM(Qty) Qty FROM sales GROUP BY productname) as a GROUP BY productname;select * from ((select a.PRODNAME,b.genericname as GENERICNAME,b.qty as ADJUSTED_INs,c.qty as ADJUSTED_OUTs,a.QTYSOLD,d.qty as QTYLEFT from temp2 a,adjust_In b,adjust_Out c,inventory d where a.PRODNAME = b.productname and b.productname = c.productname and c.productname = d.productname GROUP BY a.PRODNAME)  union (select a.productname,a.genericname,b.qty as ADJUSTED_INs,0 AS ADJUSTED_OUTs,0 as QTYSOLD,a.qty as QTYLEFT from inventory a,adjust_In b where a.productname not in (select PRODNAME from temp2) and a.productname not in (select productname from adjust_Out) and b.productname = a.productname) union (select a.productname,a.genericname,b.qty as ADJUSTED_INs,c.qty AS ADJUSTED_OUTs,0 as QTYSOLD,a.qty as QTYLEFT from inventory a,adjust_In b,adjust_Out c where a.productname not in (select PRODNAME from temp2) and b.productname = a.productname and b.productname = c.productname) union (select a.productname,a.genericname,b.qty as ADJUSTED_INs,0 AS ADJUSTED_OUTs,d.QTYSOLD,a.qty as QTYLEFT from inventory a,adjust_In b,temp2 d where a.productname not in (select productname from adjust_Out) and b.productname = a.productname and b.productname = d.PRODNAME)) as x"
            Dim codes As New AutoCompleteStringCollection()

            Dim cmd As New MySqlCommand(qstr, mysqlconn3)
            Dim lstSplit As ListViewItem
            Dim dr As MySqlDataReader

            dr = cmd.ExecuteReader
            MetroTextBox6.AutoCompleteCustomSource.Clear()
            Dim dr_column_count As Integer = dr.FieldCount
            ' Only the first pass reads rows. The reader is at its end after that, so the later
            ' passes add nothing.
            For k As Integer = 1 To dr_column_count
                ListView1.BeginUpdate()
                While dr.Read

                    lstSplit = ListView1.Items.Add(dr("PRODNAME"))
                    codes.Add(dr("PRODNAME"))
                    lstSplit.SubItems.Add(dr("GENERICNAME"))
                    lstSplit.SubItems.Add(dr("ADJUSTED_INs"))
                    lstSplit.SubItems.Add(dr("ADJUSTED_OUTs"))
                    lstSplit.SubItems.Add(dr("QTYSOLD"))
                    lstSplit.SubItems.Add(dr("QTYLEFT"))
                    ' Rows at index 0, 3, 6 and so on are shaded PaleGreen.
                    If lstSplit.Index Mod 3 = 0 Then
                        lstSplit.BackColor = System.Drawing.Color.PaleGreen
                    End If

                End While
                ListView1.EndUpdate()
            Next k
            mysqlconn3.Close()
            cmd.Dispose()
            dr.Dispose()
            MetroTextBox6.AutoCompleteSource = AutoCompleteSource.CustomSource
            MetroTextBox6.AutoCompleteCustomSource = codes
            MetroTextBox6.AutoCompleteMode = AutoCompleteMode.Suggest


            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            Me.ITalk_Button_11.Enabled = True
        Catch ex As Exception
            If mysqlconn3.State = ConnectionState.Open Then
                mysqlconn3.Close()
            End If
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            Me.ITalk_Button_11.Enabled = True
            MsgBox(ex.ToString)
        End Try
    End Sub
    Private Sub ITalk_Button_11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ITalk_Button_11.Click
        loadstocktrail()
    End Sub

    Private Sub MetroTextBox6_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MetroTextBox6.KeyDown
        If e.KeyCode = Keys.Enter Then
            searchlistview(MetroTextBox6.Text)

        End If
    End Sub
    ''' <summary>
    ''' Finds an item whose first column equals the text exactly. FindItemWithText matches by
    ''' prefix, so the loop steps past prefix-only hits. If the exact item is already the only
    ''' selection, the search starts after it, so repeated Enter moves through duplicates. If the
    ''' last prefix hit sits at the final index, that hit is selected even without an exact match.
    ''' An empty search only shows a message.
    ''' </summary>
    Public Sub searchlistview(ByVal searchitem As String)
        Select Case searchitem

            Case String.Empty
                MessageBox.Show("Please enter search text.")

            Case Else
                Dim itemindex As Integer = 0
                Dim item As ListViewItem = Nothing

                If ListView1.SelectedItems.Count = 1 AndAlso _
                    ListView1.SelectedItems(0).Text = searchitem Then

                    itemindex = ListView1.SelectedIndices(0) + 1
                End If

                ' When the selected exact match is the last item, itemindex equals Items.Count, no
                ' search runs, and the selection is simply cleared.
                If itemindex < ListView1.Items.Count Then
                    Do
                        item = ListView1.FindItemWithText(searchitem, False, itemindex)

                        If item Is Nothing OrElse item.Text = searchitem Then
                            Exit Do
                        Else
                            itemindex = item.Index + 1

                            If itemindex >= ListView1.Items.Count Then
                                Exit Do
                            End If
                        End If
                    Loop
                End If
                ListView1.SelectedItems.Clear()

                If item Is Nothing Then
                Else
                    item.Selected = True
                    item.EnsureVisible()
                    ListView1.Select()
                End If

        End Select

    End Sub

    Private Sub ViewStockTrailOfProductToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewStockTrailOfProductToolStripMenuItem.Click
        Dim Frm As New stock_trail_product
        Frm.Label1.Text = ListView1.FocusedItem.SubItems(0).Text
        Frm.ShowDialog()
    End Sub

    Private Sub ListView1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        ' Any non-left button on an item selects it and opens inventory_cms at the pointer. Clicks
        ' on empty space do nothing.
        If e.Button <> Windows.Forms.MouseButtons.Left Then
            Dim currentLstitem As ListViewItem = ListView1.GetItemAt(e.X, e.Y)
            If ListView1.GetItemAt(e.X, e.Y) IsNot Nothing Then
                ListView1.GetItemAt(e.X, e.Y).Selected = True

                inventory_cms.Show(ListView1, New Point(e.X, e.Y))

            End If
        End If
    End Sub


    Private Sub ViewSaleHistoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewSaleHistoryToolStripMenuItem.Click
        search()
    End Sub
    ''' <summary>
    ''' Uses the default form instance of stock_item_sale_issues and passes the focused product name
    ''' through Label63 before showing it modally.
    ''' </summary>
    Public Sub search()
        stock_item_sale_issues.Label63.Text = ListView1.FocusedItem.SubItems(0).Text
        stock_item_sale_issues.ShowDialog()
    End Sub
    Private Sub ITalk_Button_12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ITalk_Button_12.Click
        validateqtyandproduct()

    End Sub
End Class
