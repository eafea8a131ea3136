' Receives a quantity of stock for one product into the inventory table. On Shown, a background
' worker loads existing item codes, names, generic names and categories into the combo boxes
' through Invoke. Pressing Enter in, or picking from, the code or name box prefills the other
' fields from the matching row. The button runs addtokartcheck, which rejects conflicting code and
' name pairs. Otherwise addstocktoold updates or inserts the inventory row, posts two journal
' lines, writes a stocktrail row and closes the form, and FormClosed then refreshes pharmacy_main.
' The field sellingpricex carries the price read in addtokartcheck into addstocktoold.
Imports System.Globalization
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports System.Text
Imports DevExpress.XtraSplashScreen

Public Class quickstockadd
    ''' <summary>
    ''' Selling price read from the row that matches both code and name; addstocktoold writes it to
    ''' oldsp, so the price before this receipt is kept beside the new one. It is 0 when no row
    ''' matched.
    ''' </summary>
    Dim sellingpricex As Decimal = 0.0
    ''' <summary>
    ''' Shared by addstocktoold and both select methods, each of which replaces it with a new
    ''' connection; automa_DoWork uses its own local connection instead.
    ''' </summary>
    Dim mysqlconn As MySqlConnection
    Dim sqlstr As String
    Dim sql As String
    Dim cmd As MySqlCommand
    Dim dr As MySqlDataReader
    Dim tempproductname As String

    ''' <summary>
    ''' Checks input before any database work; a failed check returns without touching the database.
    ''' </summary>
    Private Sub ITalk_Button_21_Click(sender As Object, e As EventArgs) Handles ITalk_Button_21.Click
        ' A zero quantity returns silently, with no message.
        If NumericUpDown4.Value = 0 Then
            Return
        End If
        ' The generic name is trimmed with charsToTrim before the test, so text made only of those
        ' characters counts as empty.
        If String.IsNullOrWhiteSpace(ComboBox1.Text) Or String.IsNullOrWhiteSpace(ComboBox2.Text) Or _
            String.IsNullOrWhiteSpace(ComboBox3.Text.Trim(charsToTrim)) Or String.IsNullOrWhiteSpace(ComboBox1.Text) Then

            MsgBox("Please make sure all required fields are not empty", vbExclamation, "")

            Return
        End If

        addtokartcheck()
    End Sub
    ''' <summary>
    ''' Sends one batch of three SELECTs and reads their result sets in order: the price of the row
    ''' matching both code and name, then the first row with that name, then the first row with that
    ''' code. The results decide between a warning and addstocktoold.
    ''' </summary>
    Sub addtokartcheck()
        Try
            ' The Finally below closes this wait form on every path; addstocktoold shows its own
            ' with a different caption.
            SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
            SplashScreenManager.Default.SetWaitFormDescription("Adding to Cart")
            Dim checkitem As Integer = 0
            ' Resets the price so a value from an earlier lookup is not reused; Nothing on a
            ' Decimal is 0.
            sellingpricex = Nothing
            'check if exist
            Dim xitemcodeex As String = ""
            Dim xpronameex As String = ""
            Dim xitemcodeex2 As String = ""
            Dim xpronameex2 As String = ""

            ' A local connection, so the mysqlconn field is left for addstocktoold.
            Dim mysqlconne As New MySqlConnection
            mysqlconne.ConnectionString = connection

            If mysqlconne.State = ConnectionState.Closed Then
                mysqlconne.Open()
            End If


            ' The three statements share the two parameters. Only the first needs code and name to
            ' belong to the same row.
            Dim squry As String = "SELECT sellingprice FROM inventory where itemcode = @itemcode and productname = @productname;" & _
                                   "select itemcode,productname from inventory where productname = @productname;" & _
                                    "select itemcode,productname from inventory where itemcode = @itemcode"

            Dim commandd As New MySqlCommand
            commandd.CommandText = squry
            commandd.Parameters.AddWithValue("@productname", ComboBox2.Text.Trim(charsToTrim))
            commandd.Parameters.AddWithValue("@itemcode", ComboBox1.Text)
            commandd.Connection = mysqlconne
            Dim dra As MySqlDataReader

            dra = commandd.ExecuteReader
            ' Only the first row of each result set is read, so if several rows share a name, the
            ' first one returned is used.
            If dra.Read Then
                sellingpricex = CDec(dra.Item("sellingprice"))
            End If
            ' NextResult moves to the next statement's rows; the Read and NextResult calls must
            ' follow the statement order in squry.
            dra.NextResult()
            If dra.Read Then
                xitemcodeex = CStr(dra.Item("itemcode"))
                xpronameex = CStr(dra.Item("productname"))
            End If
            dra.NextResult()
            If dra.Read Then
                xitemcodeex2 = CStr(dra.Item("itemcode"))
                xpronameex2 = CStr(dra.Item("productname"))
            End If
            dra.Close()
            mysqlconne.Close()

            ' Not binds to the first comparison only, so this fires when the entered name is
            ' stored under a different code. Example: a row holds B2 with name X, and the user
            ' enters A1 with X; xitemcodeex is B2, A1 differs and X matches, so the warning shows
            ' and nothing is saved.
            If Not ComboBox1.Text = xitemcodeex And ComboBox2.Text = xpronameex Then
                MsgBox("The product name is already in the system and associate with the itemcode " & xitemcodeex & ".", MsgBoxStyle.Exclamation, "")

            ElseIf ComboBox1.Text = xitemcodeex2 And Not ComboBox2.Text = xpronameex Then
                MsgBox("The itemcode is already in the system and associate with the productname " & xpronameex2 & ".", MsgBoxStyle.Exclamation, "")
                sellingpricex = NumericUpDown6.Value
            Else
                ' Reached when neither warning applies, for example a new code with a new name, or
                ' a code and name taken from the same row; addstocktoold then chooses update or
                ' insert by counting the code.
                addstocktoold()
            End If
        Catch ex As MySqlException
            SplashScreenManager.CloseForm(False)
            MsgBox(ex.ToString)
            Return
        Finally
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub

    ''' <summary>
    ''' Counts rows with the entered code, runs fifo_implementation, then updates the row (count of
    ''' one) or inserts one, posts two journal lines and adds a stocktrail row. It ends by closing
    ''' the form, whether or not a step failed.
    ''' </summary>
    Sub addstocktoold()
        Try
            SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
            SplashScreenManager.Default.SetWaitFormDescription("Receiving to store")
            Dim criticalx As String
            Dim timenow As DateTime = Now
            mysqlconn = New MySqlConnection
            mysqlconn.ConnectionString = connection
            Dim sqlstrbatchno As String = ""
            'check if exists
            Dim command As New MySqlCommand
            Dim dr As MySqlDataReader
            If mysqlconn.State = ConnectionState.Closed Then
                mysqlconn.Open()
            End If

            Dim checkexists As Integer = 0
            Dim checkexistsbatch As Integer = 0
            Dim partey As String = ""

            ' partey receives the count as a string; it decides update versus insert below.
            Dim sqlqry As String = "SELECT count(*) as partey FROM inventory WHERE itemcode =@itemcode"

            If mysqlconn.State = ConnectionState.Closed Then
                mysqlconn.Open()
            End If

            command = New MySqlCommand(sqlqry, mysqlconn)

            command.Parameters.AddWithValue("@itemcode", ComboBox1.Text)

            dr = command.ExecuteReader

            If dr.Read Then
                partey = CStr(dr.Item("partey"))
            End If
            dr.Close()
            If mysqlconn.State = ConnectionState.Open Then
                mysqlconn.Close()
            End If
            command.Dispose()

            ' If neither button is checked, criticalx stays Nothing and the parameters below send
            ' an empty string; the Shown handler checks MetroRadioButton2 by default.
            If MetroRadioButton1.Checked = True Then


                criticalx = MetroRadioButton1.Text


            ElseIf MetroRadioButton2.Checked = True Then
                criticalx = MetroRadioButton2.Text
            End If

            Dim expdate As String
            ' Stores only the month and two-digit year as text in MM/yy form, dropping the day;
            ' the select methods parse the same format back. An unchecked picker stores n/a.
            If DateTimePicker1.Checked = True Then
                Dim expdate2 As Date = DateTimePicker1.Value
                expdate = expdate2.ToString("MM/yy")
            Else
                expdate = "n/a"
            End If

            'do fifo implementation
            fifo_implementation(ComboBox1.Text, ComboBox2.Text, NumericUpDown4.Value, NumericUpDown5.Value)

            ' partey is text, and VB converts it for the numeric comparison, so exactly one
            ' matching row takes the update path; zero or several take the insert path.
            If partey = 1 Then

                If mysqlconn.State = ConnectionState.Closed Then
                    mysqlconn.Open()
                End If

                ' qty is increased rather than replaced: stock 20 plus 5 received gives 25.
                ' Convert.ToInt32 rounds to even, so 2.5 becomes 2. Prices are inlined in
                ' invariant culture, so the decimal separator is a dot on any locale. The levels
                ' are reset to fixed values. barcode is assigned twice, and MySQL applies
                ' single-table assignments left to right, so the @barcode value is what remains.
                Dim sql As String = "update inventory set genericname=@genericname,productname=@productname,uom=@uom" & _
                                    ",qty = qty + " & Convert.ToInt32(NumericUpDown4.Value) & _
                                        ",costprice='" & NumericUpDown5.Value.ToString(CultureInfo.InvariantCulture) & "',oldsp='" & sellingpricex.ToString(CultureInfo.InvariantCulture) & _
                                        "' ,critical=@critical" & _
                                        ",minilevel='1',maxlevel='10',barcode='n/a',reorderlevel='5',sellingprice='" & NumericUpDown6.Value.ToString(CultureInfo.InvariantCulture) & "',expiringdate=@expiringdate" & _
                                        ",dateupdated='" & timenow.ToString("yyyy-MM-dd") & "',barcode=@barcode,updatedby=@updatedby,productcategory=@productcategory where itemcode = @itemcode"


                command = New MySqlCommand(sql, mysqlconn)
                command.Parameters.AddWithValue("@productname", ComboBox2.Text)
                command.Parameters.AddWithValue("@genericname", ComboBox3.Text.Trim(charsToTrim))
                command.Parameters.AddWithValue("@itemcode", ComboBox1.Text)
                command.Parameters.AddWithValue("@uom", ComboBox5.Text.Trim(charsToTrim))
                command.Parameters.AddWithValue("@critical", If(criticalx, ""))
                command.Parameters.AddWithValue("@expiringdate", expdate)
                command.Parameters.AddWithValue("@barcode", MetroTextBox1.Text)
                command.Parameters.AddWithValue("@updatedby", currentlyloggedInusername)
                command.Parameters.AddWithValue("@productcategory", ComboBox4.Text.Trim(charsToTrim))

                command.ExecuteNonQuery()
                'post it to journal

                post_to_journal(Date.Now.ToString("MM/dd/yyyy"), "General Journal", "PO" & Date.Now.ToString("ddMMyyyyhhmmss"), "000002-INVENTORY ACCOUNT", 0, CDec(NumericUpDown4.Value * NumericUpDown5.Value), "Receiving Stock", currentlyloggedInusername)
                post_to_journal(Date.Now.ToString("MM/dd/yyyy"), "General Journal", "PO" & Date.Now.ToString("ddMMyyyyhhmmss"), "000001-CASH ACCOUNT", CDec(NumericUpDown4.Value * NumericUpDown5.Value), 0, "Receiving Stock", currentlyloggedInusername)


            Else

                If mysqlconn.State = ConnectionState.Closed Then
                    mysqlconn.Open()
                End If
                ' The column list and the VALUES list must stay in the same order; the numeric
                ' values are inlined in invariant culture and the levels are fixed at 1, 10 and 5.
                Dim sqlz As New StringBuilder

                sqlz.AppendLine(" INSERT INTO inventory ")
                sqlz.AppendLine(" ( ")
                sqlz.AppendLine("expiringdate")
                sqlz.AppendLine(" ,itemcode")
                sqlz.AppendLine(" ,genericname")
                sqlz.AppendLine(" ,productname")
                sqlz.AppendLine(" ,uom")
                sqlz.AppendLine(" ,qty")
                sqlz.AppendLine(" ,costprice")
                sqlz.AppendLine(" ,oldsp")
                sqlz.AppendLine(" ,sellingprice")
                sqlz.AppendLine(" ,critical")
                sqlz.AppendLine(" ,minilevel")
                sqlz.AppendLine(" ,maxlevel")
                sqlz.AppendLine(" ,reorderlevel")
                sqlz.AppendLine(" ,dateadded")
                sqlz.AppendLine(" ,addedby")
                sqlz.AppendLine(" ,barcode")
                sqlz.AppendLine(" ,productcategory")
                sqlz.AppendLine(" ) ")
                sqlz.AppendLine(" VALUES ")
                sqlz.AppendLine(" ( ")
                sqlz.AppendLine("  @expiringdate ")
                sqlz.AppendLine(" ,@itemcode ")
                sqlz.AppendLine(" ,@genericname ")
                sqlz.AppendLine(" ,@productname ")
                sqlz.AppendLine(" ,@uom ")
                ' The new row gets the full decimal quantity, unlike the update path, which rounds
                ' it to an integer.
                sqlz.AppendLine(" ,'" & NumericUpDown4.Value.ToString(CultureInfo.InvariantCulture) & "' ")
                sqlz.AppendLine(" ,'" & NumericUpDown5.Value.ToString(CultureInfo.InvariantCulture) & "' ")
                ' With no row matching both code and name, sellingpricex is 0, so a new row starts
                ' with oldsp 0.
                sqlz.AppendLine(" ,'" & sellingpricex.ToString(CultureInfo.InvariantCulture) & "' ")
                sqlz.AppendLine(" ,'" & NumericUpDown6.Value.ToString(CultureInfo.InvariantCulture) & "' ")
                sqlz.AppendLine(" ,@critical ")
                sqlz.AppendLine(" ,'1' ")
                sqlz.AppendLine(" ,'10' ")
                sqlz.AppendLine(" ,'5' ")
                sqlz.AppendLine(" ,'" & timenow.ToString("yyyy-MM-dd") & "' ")
                sqlz.AppendLine(" ,@addedby ")
                sqlz.AppendLine(" ,@barcode ")
                sqlz.AppendLine(" ,@productcategory ")
                sqlz.AppendLine(" ) ")

                command = New MySqlCommand(sqlz.ToString, mysqlconn)
                command.Parameters.AddWithValue("@productname", ComboBox2.Text.Trim(charsToTrim))
                command.Parameters.AddWithValue("@genericname", ComboBox3.Text.Trim(charsToTrim))
                command.Parameters.AddWithValue("@itemcode", ComboBox1.Text)
                command.Parameters.AddWithValue("@expiringdate", expdate)
                command.Parameters.AddWithValue("@uom", ComboBox5.Text.Trim(charsToTrim))
                command.Parameters.AddWithValue("@critical", If(criticalx, ""))
                command.Parameters.AddWithValue("@addedby", currentlyloggedInusername)
                command.Parameters.AddWithValue("@barcode", MetroTextBox1.Text)
                command.Parameters.AddWithValue("@productcategory", ComboBox4.Text.Trim(charsToTrim))
                command.ExecuteNonQuery()
                'post it to journal
                post_to_journal(Date.Now.ToString("MM/dd/yyyy"), "General Journal", "PO" & Date.Now.ToString("ddMMyyyyhhmmss"), "000002-INVENTORY ACCOUNT", 0, CDec(NumericUpDown4.Value * NumericUpDown5.Value), "Receiving Stock", currentlyloggedInusername)
                post_to_journal(Date.Now.ToString("MM/dd/yyyy"), "General Journal", "PO" & Date.Now.ToString("ddMMyyyyhhmmss"), "000001-CASH ACCOUNT", CDec(NumericUpDown4.Value * NumericUpDown5.Value), 0, "Receiving Stock", currentlyloggedInusername)

            End If

            ' A trail row is written after either path. stockvalue is quantity × selling price and
            ' the profit is that minus quantity × cost; for example 5 × 20 = 100 and 100 − 62.5 =
            ' 37.5.
            Using commandd As New MySqlCommand

                With commandd
                    .CommandText = "INSERT INTO stocktrail " & _
                "(batchno,itemcode,productname,genericname,qty,invoiceno,stockvalue,stockvalueofprofit,sellingprice,costprice,addedby,dateadded,expiringdate,supplier,productcategory)" & _
                 "values " & _
                "(@batchno,@itemcode,@productname,@genericname,@qty,@invoiceno,@stockvalue,@stockvalueofprofit,@sellingprice,@costprice,@addedby,@dateadded,@expiringdate,@supplier,@productcategory)"

                    .Connection = mysqlconn
                    .CommandType = CommandType.Text
                    .Parameters.AddWithValue("@itemcode", ComboBox1.Text)
                    .Parameters.AddWithValue("@productname", ComboBox2.Text.Trim(charsToTrim))
                    .Parameters.AddWithValue("@genericname", ComboBox3.Text.Trim(charsToTrim))

                    ' Built from the day-name date pattern in the current culture, so every quick
                    ' add on the same day shares this invoice number.
                    .Parameters.AddWithValue("@invoiceno", "Quick Add - " & Now.ToString("dddd,dd MMMM yyyy"))
                    .Parameters.AddWithValue("@qty", NumericUpDown4.Value)
                    .Parameters.AddWithValue("@costprice", NumericUpDown5.Value)
                    .Parameters.AddWithValue("@stockvalue", NumericUpDown4.Value * NumericUpDown6.Value)
                    .Parameters.AddWithValue("@stockvalueofprofit", (NumericUpDown4.Value * NumericUpDown6.Value) - (NumericUpDown4.Value * NumericUpDown5.Value))
                    .Parameters.AddWithValue("@sellingprice", NumericUpDown6.Value)
                    .Parameters.AddWithValue("@expiringdate", expdate)
                    ' Uses a 12-hour time with an AM/PM designator, unlike the yyyy-MM-dd dates
                    ' written to inventory.
                    .Parameters.AddWithValue("@dateadded", timenow.ToString("yyyy-MM-dd hh:mm:ss tt"))
                    .Parameters.AddWithValue("@addedby", currentlyloggedInusername)
                    .Parameters.AddWithValue("@supplier", "n/a")
                    .Parameters.AddWithValue("@batchno", "n/a")
                    .Parameters.AddWithValue("@productcategory", ComboBox4.Text.Trim(charsToTrim))

                End With
                Try
                    ' The inventory branches leave mysqlconn open, so this usually reuses the open
                    ' connection.
                    If mysqlconn.State = ConnectionState.Closed Then
                        mysqlconn.Open()
                    End If
                    commandd.ExecuteNonQuery()

                    mysqlconn.Close()
                    MsgBox("Stock successfully been received into shop", MsgBoxStyle.Information, "")

                Catch ex As MySqlException
                    SplashScreenManager.CloseForm(False)
                    MsgBox(ex.ToString)
                    mysqlconn.Close()
                Finally
                End Try
            End Using
        Catch ex As Exception
            SplashScreenManager.CloseForm(False)
            MsgBox(ex.ToString)
        End Try
        ' Runs on every path; Me.Close triggers FormClosed, which refreshes the main form.
        SplashScreenManager.CloseForm(False)
        ITalk_Button_21.Enabled = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes any wait form still shown, then reloads the stores and product lists on
    ''' pharmacy_main.
    ''' </summary>
    Private Sub quickstockadd_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        SplashScreenManager.CloseForm(False)
        pharmacy_main.loadstores2_withoutsplash()
        pharmacy_main.populateproduct()
    End Sub
    ''' <summary>
    ''' Runs on the worker's thread. The three statements fill three tables in ds, indexed 0 to 2 in
    ''' statement order, and every control change goes through Invoke.
    ''' </summary>
    Private Sub automa_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles automa.DoWork
        Dim dt As New DataTable
        Dim ds As New DataSet

        Dim mysqlconn As New MySqlConnection
        mysqlconn.ConnectionString = connection

        Dim da As MySqlDataAdapter
        Try
            mysqlconn.Open()
            Dim cmd As New MySqlCommand("SELECT itemcode,productname,genericname from inventory;select distinct supplier from stockreceived;select distinct productcategory from inventory", mysqlconn)

            da = New MySqlDataAdapter(cmd)
            da.Fill(ds, "Autofill")

            Dim procol As AutoCompleteStringCollection = New AutoCompleteStringCollection()
            Dim uhid As AutoCompleteStringCollection = New AutoCompleteStringCollection()
            Dim uack As AutoCompleteStringCollection = New AutoCompleteStringCollection()
            Dim supcol As AutoCompleteStringCollection = New AutoCompleteStringCollection()
            Dim procatcol As AutoCompleteStringCollection = New AutoCompleteStringCollection()

            Dim genericcol As AutoCompleteStringCollection = New AutoCompleteStringCollection()
            Dim NewDrugs As AutoCompleteStringCollection = New AutoCompleteStringCollection()

            ' Clears the combo boxes on the UI thread before rows are added; the extra arguments
            ' only fill the delegate's five slots.
            Invoke(New FunctionCallauto(AddressOf clearcombo), NewDrugs, procol, genericcol, supcol, "")

            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                NewDrugs.Add(ds.Tables(0).Rows(i).Item("itemcode").ToString)
                procol.Add(ds.Tables(0).Rows(i).Item("productname").ToString)
                genericcol.Add(ds.Tables(0).Rows(i).Item("genericname").ToString)
                ' One Invoke per inventory row adds code, name and generic name to the ComboBox1
                ' to ComboBox3 Items lists; repeated values are added again.
                Invoke(New FunctionCallauto(AddressOf addcomvalues), ds.Tables(0).Rows(i).Item("itemcode").ToString, ds.Tables(0).Rows(i).Item("productname").ToString, ds.Tables(0).Rows(i).Item("genericname").ToString, "", "")

            Next


            ' The supplier list from stockreceived is gathered and passed on in the fourth slot.
            For i As Integer = 0 To ds.Tables(1).Rows.Count - 1
                supcol.Add(ds.Tables(1).Rows(i).Item("supplier").ToString)
            Next
            For i As Integer = 0 To ds.Tables(2).Rows.Count - 1
                procatcol.Add(ds.Tables(2).Rows(i).Item("productcategory").ToString)
            Next

            'delivered columns
            Invoke(New FunctionCallauto(AddressOf autocompletemethod), NewDrugs, procol, genericcol, supcol, procatcol)
            mysqlconn.Close()
        Catch myerror As MySqlException
            MsgBox(myerror.ToString)
            Return
        End Try
    End Sub
    ''' <summary>
    ''' Five Object parameters; VB's relaxed delegate conversion lets the target methods declare
    ''' narrower types, and each argument is converted when called.
    ''' </summary>
    Delegate Sub FunctionCallauto(param As Object, p1 As Object, p2 As Object, p3 As Object, p4 As Object)
    ''' <summary>
    ''' Only the first three values are used; the other two are always empty strings from
    ''' automa_DoWork.
    ''' </summary>
    Sub addcomvalues(ByVal c As String, ByVal col As String, ByVal co As String, ByVal coe As String, ByVal asd As String)
        ComboBox1.Items.Add(c)
        ComboBox2.Items.Add(col)
        ComboBox3.Items.Add(co)
    End Sub
    ''' <summary>
    ''' Runs last in the load and sets up the lookup lists; inputs are cleared before the load
    ''' starts.
    ''' </summary>
    Sub autocompletemethod(ByVal c As AutoCompleteStringCollection, ByVal col As AutoCompleteStringCollection, ByVal co As AutoCompleteStringCollection, ByVal coll As AutoCompleteStringCollection, ByVal co2 As AutoCompleteStringCollection)
        ComboBox1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        ComboBox1.AutoCompleteCustomSource = c
        ComboBox1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest


        ComboBox2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        ComboBox2.AutoCompleteCustomSource = col
        ComboBox2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest

        ComboBox3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        ComboBox3.AutoCompleteCustomSource = co
        ComboBox3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest


        ComboBox4.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        ComboBox4.AutoCompleteCustomSource = co2
        ComboBox4.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest

        ' Categories also become dropdown items for ComboBox4, while ComboBox1 to ComboBox3 get
        ' their items row by row from addcomvalues.
        For Each a As String In co2
            ComboBox4.Items.Add(a)
        Next

        ComboBox1.Focus()
    End Sub
    ''' <summary>
    ''' Only ComboBox1 to ComboBox4 are cleared; ComboBox5 keeps its items, and the parameters are
    ''' unused.
    ''' </summary>
    Sub clearcombo(ByVal c As AutoCompleteStringCollection, ByVal col As AutoCompleteStringCollection, ByVal co As AutoCompleteStringCollection, ByVal coll As AutoCompleteStringCollection, ByVal df As String)
        ComboBox1.AutoCompleteCustomSource.Clear()
        ComboBox2.AutoCompleteCustomSource.Clear()
        ComboBox3.AutoCompleteCustomSource.Clear()
        ComboBox4.AutoCompleteCustomSource.Clear()
        ComboBox1.Items.Clear()
        ComboBox2.Items.Clear()
        ComboBox3.Items.Clear()
        ComboBox4.Items.Clear()
    End Sub
    ''' <summary>
    ''' Resets the inputs on every showing before the worker starts, so each opening begins empty
    ''' with MetroRadioButton2 checked.
    ''' </summary>
    Private Sub quickstockadd_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ComboBox1.Text = ""
        ComboBox2.Text = ""
        ComboBox3.Text = ""
        ComboBox4.Text = ""
        ComboBox5.Text = ""
        NumericUpDown4.Value = 0
        NumericUpDown5.Value = 0
        NumericUpDown6.Value = 0
        automa.RunWorkerAsync()
        MetroRadioButton2.Checked = True
    End Sub
    ''' <summary>
    ''' Fills the other fields from the first row with the entered code and sets the quantity to 0
    ''' for the new receipt. With no match, the fields and radio buttons are left as they were.
    ''' </summary>
    Sub selectwithitemcode()

        Dim commandd As MySqlCommand
        Dim crov As String = ""
        Dim dra As MySqlDataReader

        Dim sqlstr As String = ""

        mysqlconn = New MySqlConnection
        mysqlconn.ConnectionString = connection

        If mysqlconn.State = ConnectionState.Closed Then
            mysqlconn.Open()
        End If
        sqlstr = "select * from inventory where itemcode=@itemcode"
        commandd = New MySqlCommand
        commandd.CommandText = sqlstr
        commandd.Connection = mysqlconn
        commandd.Parameters.AddWithValue("@itemcode", ComboBox1.Text)
        dra = commandd.ExecuteReader

        If dra.Read Then
            ' These values are late bound; a NULL column gives DBNull, and the conversion throws.
            ComboBox2.Text = dra.Item("productname")
            ComboBox3.Text = dra.Item("genericname").Trim(charsToTrim)
            ComboBox4.Text = dra.Item("productcategory").Trim(charsToTrim)
            ComboBox5.Text = dra.Item("uom").Trim(charsToTrim)
            MetroTextBox1.Text = dra.Item("barcode")

            NumericUpDown4.Value = 0
            ' NumericUpDown throws if the stored price is outside its Minimum to Maximum range.
            NumericUpDown5.Value = dra.Item("costprice")
            NumericUpDown6.Value = CDec(dra.Item("sellingprice"))
            crov = dra.Item("critical")
            ' n/a in either case means no expiry. Other text is parsed as MM/yy, the format
            ' addstocktoold writes, giving day 1, with the two-digit year placed by the invariant
            ' calendar's cutoff.
            If dra.Item("expiringdate") = "n/a" Or dra.Item("expiringdate") = "N/A" Then
                DateTimePicker1.Checked = False

            Else
                DateTimePicker1.Checked = True
                DateTimePicker1.Value = DateTime.ParseExact(CStr(dra.Item("expiringdate")), "MM/yy", CultureInfo.InvariantCulture)
            End If
        End If
        ' The stored critical value sets a radio button only when it is exactly Yes or No.
        mysqlconn.Close()
        dra.Close()
        If crov = "Yes" Then
            MetroRadioButton1.Checked = True
        ElseIf crov = "No" Then
            MetroRadioButton2.Checked = True
        End If
    End Sub
    Private Sub ComboBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox1.KeyDown
        ' Enter runs the lookup, and any exception from it is shown in a message box.
        If e.KeyCode = Keys.Enter Then
            Try
                selectwithitemcode()
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Mirror of selectwithitemcode, keyed on the name as typed, and it moves focus to the quantity
    ''' box afterwards.
    ''' </summary>
    Sub selectwithproductname()

        Dim commandd As MySqlCommand
        Dim crov As String = ""
        Dim dra As MySqlDataReader

        Dim sqlstr As String = ""

        mysqlconn = New MySqlConnection
        mysqlconn.ConnectionString = connection

        If mysqlconn.State = ConnectionState.Closed Then
            mysqlconn.Open()
        End If
        sqlstr = "select * from inventory where productname=@productname"
        commandd = New MySqlCommand
        commandd.CommandText = sqlstr
        commandd.Parameters.AddWithValue("@productname", ComboBox2.Text)
        commandd.Connection = mysqlconn
        dra = commandd.ExecuteReader
        If dra.Read Then
            ComboBox1.Text = dra.Item("itemcode")
            ComboBox3.Text = dra.Item("genericname").Trim(charsToTrim)
            ComboBox4.Text = dra.Item("productcategory").Trim(charsToTrim)
            ComboBox5.Text = dra.Item("uom").Trim(charsToTrim)
            MetroTextBox1.Text = dra.Item("barcode")
            NumericUpDown4.Value = 0
            NumericUpDown5.Value = dra.Item("costprice")
            NumericUpDown6.Value = CDec(dra.Item("sellingprice"))
            crov = dra.Item("critical")
            If dra.Item("expiringdate") = "n/a" Or dra.Item("expiringdate") = "N/A" Then
                DateTimePicker1.Checked = False

            Else
                DateTimePicker1.Checked = True
                DateTimePicker1.Value = DateTime.ParseExact(CStr(dra.Item("expiringdate")), "MM/yy", CultureInfo.InvariantCulture)
            End If
        End If
        mysqlconn.Close()
        dra.Close()
        If crov = "Yes" Then
            MetroRadioButton1.Checked = True
        ElseIf crov = "No" Then
            MetroRadioButton2.Checked = True
        End If

        NumericUpDown4.Focus()

    End Sub
    ''' <summary>
    ''' Enter runs the lookup by name, and any exception is shown in a message box.
    ''' </summary>
    Private Sub ComboBox2_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox2.KeyDown
        If e.KeyCode = Keys.Enter Then
            Try
                selectwithproductname()
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Writes BIC plus five random digits into ComboBox1 and retries until no inventory row has
    ''' that code. Each try opens its own connection. A database error shows a message and stops,
    ''' leaving the last generated code in the box.
    ''' </summary>
    Public Sub genereateid()

        While (1 = 1)
            ComboBox1.Text = "BIC" & GenerateRandomString(5)
            Try

                Dim ridexist As Integer = 0
                Dim mySqlConnwer As New MySqlConnection


                mySqlConnwer.ConnectionString = connection


                If mySqlConnwer.State = ConnectionState.Closed Then
                    mySqlConnwer.Open()
                End If

                Dim commandwer As New MySqlCommand
                Dim sqlqrywer As String = "SELECT count(*) as ridexist FROM inventory where itemcode = @itemcode"
                commandwer.CommandText = sqlqrywer
                commandwer.Parameters.AddWithValue("@itemcode", ComboBox1.Text)
                commandwer.Connection = mySqlConnwer
                Dim drwer As MySqlDataReader
                drwer = commandwer.ExecuteReader
                If drwer.Read Then
                    ridexist = CInt(drwer.Item("ridexist"))
                End If
                drwer.Close()
                mySqlConnwer.Close()
                If ridexist > 0 Then
                    ' The code is taken, so a new one is drawn.
                    Continue While
                End If
                Exit While

            Catch myerror As MySqlException
                MsgBox(myerror.ToString)
                Exit While
            Finally

            End Try
        End While

    End Sub
    ''' <summary>
    ''' Checking the box fills in a generated code; unchecking it clears the code box.
    ''' </summary>
    Private Sub MetroCheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles MetroCheckBox1.CheckedChanged
        If MetroCheckBox1.Checked Then
            genereateid()
        ElseIf Not MetroCheckBox1.Checked Then
            ComboBox1.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' Appends one random digit per pass until the length equals lenStr, so 5 gives five digits
    ''' such as 04217. The output holds only digits, so ToUpper leaves it unchanged.
    ''' </summary>
    Public Function GenerateRandomString(ByRef lenStr As Integer, Optional ByVal upper As Boolean = False) As String
        Dim rand As New Random()
        Dim chArr As Char() = "0123456789".ToCharArray()
        Dim str As New StringBuilder()
        Do
            str.Append(chArr(rand.[Next](0, chArr.Length)))
        Loop While str.Length <> lenStr

        Debug.WriteLine(str.Length)
        If upper Then
            Return str.ToString().ToUpper()
        Else
            Return str.ToString()
        End If
    End Function
    Private Sub quickstockadd_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Picking a name from the list runs the same lookup as Enter, but without a Try, so a failed
    ''' lookup raises from the event.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        selectwithproductname()
    End Sub

    ''' <summary>
    ''' Picking a code from the list runs the code lookup, likewise without a Try.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        selectwithitemcode()
    End Sub
End Class
