' Loads three pharmacy stock lists from MySQL into list views, each on a BackgroundWorker: the
' items received under one invoice with cost, value and profit totals; the inventory expiring
' within a chosen span; and the log of manual stock edits. Each worker opens its own connection
' and reads one query with a data reader. It adds a row per record, then closes the connection,
' command and reader. The buttons start a worker only when it is not already running, and the
' expiry and edit lists are cleared on the UI thread before they are refilled.
Imports MySql.Data.MySqlClient
Imports MetroFramework.Controls
Partial Public Class pharmacy_main
    Inherits Syncfusion.WinForms.Controls.SfForm

    ''' <summary>
    ''' Column header of expiredlistview whose text is switched to Day(s), Week(s), Month(s) or
    ''' Year(s) Left to match the unit used for timeleft.
    ''' </summary>
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label47 As System.Windows.Forms.Label
    ''' <summary>
    ''' Label45, Label26, Label24 and Label47 receive the stock value total, cost total, row count
    ''' and profit from BackgroundWorker1_DoWork.
    ''' </summary>
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    ''' <summary>
    ''' Holds inventory rows within the chosen expiry span, eight columns with timeleft in subitem
    ''' 6.
    ''' </summary>
    Friend WithEvents expiredlistview As HMS_Lite.iTalk.iTalk_Listview
    Friend WithEvents MetroLabel1 As MetroFramework.Controls.MetroLabel
    ''' <summary>
    ''' ComboBox4 supplies the number of units and ComboBox6 the unit for the expiry search; both
    ''' must be set before the search runs.
    ''' </summary>
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Shows the stockupdates log with old and new values side by side, newest entry first.
    ''' </summary>
    Friend WithEvents ITalk_Listview5 As HMS_Lite.iTalk.iTalk_Listview

    ''' <summary>
    ''' Fills receivestock_list with the stocktrail rows for the invoice in ComboBox3, and totals
    ''' their cost and stock value.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim tcost As Decimal = 0
        Dim gtant As Decimal = 0

        Dim count As Integer
        Dim profit As Decimal = 0
        Dim mainqrystring As String = ""
        Dim mysqlconn As MySqlConnection


        ' The wait form stays up until the totals are written, and it is also closed on the error
        ' path below.
        DevExpress.XtraSplashScreen.SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
        mysqlconn = New MySqlConnection
        mysqlconn.ConnectionString = connection
        mysqlconn.Open()

        ' The invoice number is passed as a parameter, and rows are sorted by product name.
        mainqrystring = "select itemcode,productname,genericname,qty,costprice,sellingprice,stockvalue,expiringdate,dateadded,id from stocktrail where invoiceno = @invoiceno order by productname "
        Dim mysqlcmd As MySqlCommand = New MySqlCommand(mainqrystring, mysqlconn)
        mysqlcmd.Parameters.AddWithValue("@invoiceno", ComboBox3.Text)


        Dim mysqlread As MySqlDataReader = mysqlcmd.ExecuteReader
        Dim noofcolumns As Integer = mysqlread.FieldCount
        Dim My_listview As ListViewItem

        Try
        For count = 1 To noofcolumns
            receivestock_list.BeginUpdate()
            While mysqlread.Read

                My_listview = receivestock_list.Items.Add(mysqlread.Item("itemcode"))
                My_listview.SubItems.Add(mysqlread.Item("productname"))
                My_listview.SubItems.Add(mysqlread.Item("genericname"))
                My_listview.SubItems.Add(mysqlread.Item("qty"))
                My_listview.SubItems.Add(mysqlread.Item("costprice"))
                My_listview.SubItems.Add(mysqlread.Item("sellingprice"))
                My_listview.SubItems.Add(mysqlread.Item("stockvalue"))
                My_listview.SubItems.Add(mysqlread.Item("expiringdate"))
                My_listview.SubItems.Add(mysqlread.Item("dateadded"))
                My_listview.SubItems.Add(mysqlread.Item("id"))
                My_listview.UseItemStyleForSubItems = False

                My_listview.SubItems.Item(1).ForeColor = Color.FromArgb(50, 50, 50)
                My_listview.SubItems.Item(1).Font = New Font("Arial", 13, FontStyle.Bold)

                ' Shades every third row, those at indices 0, 3, 6 and so on, across subitems 1 to
                ' 8.
                If My_listview.Index Mod 3 = 0 Then

                    My_listview.BackColor = Color.FromArgb(255, 229, 204)
                    My_listview.SubItems.Item(1).BackColor = Color.FromArgb(255, 229, 204)
                    My_listview.SubItems.Item(2).BackColor = Color.FromArgb(255, 229, 204)
                    My_listview.SubItems.Item(3).BackColor = Color.FromArgb(255, 229, 204)
                    My_listview.SubItems.Item(4).BackColor = Color.FromArgb(255, 229, 204)
                    My_listview.SubItems.Item(5).BackColor = Color.FromArgb(255, 229, 204)
                    My_listview.SubItems.Item(6).BackColor = Color.FromArgb(255, 229, 204)
                    My_listview.SubItems.Item(7).BackColor = Color.FromArgb(255, 229, 204)
                    My_listview.SubItems.Item(8).BackColor = Color.FromArgb(255, 229, 204)
                End If


                ' Rows marked n/a have no expiry date and never get the expired icon.
                If mysqlread.Item("expiringdate") = "n/a" Then

                Else


                    Dim settime As Date = Now

                    ' Both the stored MM/yy value and the current date are parsed back from MM/yy,
                    ' so each falls on the first of its month. A row whose expiry month is the
                    ' current month compares equal and is flagged, as is any earlier month.
                    Dim datelist As Date = DateTime.ParseExact(mysqlread.Item("expiringdate"), "MM/yy", New System.Globalization.CultureInfo("en-US"))
                    Dim timenow As Date = DateTime.ParseExact(settime.ToString("MM/yy"), "MM/yy", New System.Globalization.CultureInfo("en-US"))

                    If (DateTime.Compare(timenow, datelist)) >= 0 Then
                        My_listview.ImageIndex = 0
                    End If

                End If

                ' Cost is the unit cost price times the quantity, while the value side uses the
                ' stored stockvalue. For example, a cost of 30 with qty 10 adds 300 to tcost, and
                ' a stockvalue of 500 adds 500 to gtant, giving a profit of 200.
                tcost = tcost + (Convert.ToDecimal(mysqlread.Item("costprice")) * New Decimal(Convert.ToInt32(mysqlread.Item("qty"))))
                gtant = gtant + Convert.ToDecimal(mysqlread.Item("stockvalue"))

            End While
            receivestock_list.EndUpdate()
        Next count
        Catch
            ' Closes the wait form before the exception is rethrown, so it does not stay on
            ' screen. The Finally block still releases the connection, command and reader.
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
            Throw
        Finally
        mysqlconn.Close()
        mysqlcmd.Dispose()
        mysqlread.Dispose()
        End Try


        ' Counts every row in receivestock_list, not only those added here, since this method does
        ' not clear the list.
        count = receivestock_list.Items.Count
        Label24.Text = count


        profit = gtant - tcost
        Label26.Text = tcost
        Label45.Text = gtant
        Label47.Text = profit
        DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm(False)
    End Sub

    ''' <summary>
    ''' Needs a unit in ComboBox6 and a non-blank amount in ComboBox4. The IsBusy check keeps a
    ''' second click from starting expiredlist while it is running, because RunWorkerAsync throws if
    ''' the worker is busy.
    ''' </summary>
    Private Sub ITalk_Button_19_Click(sender As Object, e As EventArgs) Handles ITalk_Button_19.Click
        If ComboBox6.SelectedIndex = -1 Or String.IsNullOrWhiteSpace(ComboBox4.Text) Then
            Return

        Else
            If expiredlist.IsBusy Then
                Exit Sub
            Else
                expiredlist.RunWorkerAsync()

            End If
        End If
    End Sub
    Public Sub clearexpiredlist()


        expiredlistview.Items.Clear()


    End Sub
    ''' <summary>
    ''' Lists inventory rows whose time until expiry, in the chosen unit, is at most the number
    ''' entered, and rows already past expiry fall under that limit too.
    ''' </summary>
    Private Sub expiredlist_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles expiredlist.DoWork

        Dim mainqrystring As String
        Dim mysqlcount As Integer

        Dim mainstring As String = ""
        Dim mysqlconn As MySqlConnection

        ' The list is emptied on the UI thread before the new rows are added.
        Me.Invoke(New FunctionCall(AddressOf clearexpiredlist), "")



        mysqlconn = New MySqlConnection
        mysqlconn.ConnectionString = connection
        mysqlconn.Open()

        ' Each branch is the same query with a different TIMESTAMPDIFF unit. Appending /01 to the
        ' MM/yy expiringdate makes it the first day of that month. For example, with Month(s) and
        ' 3 the list holds items up to three whole months from today, plus expired ones with a
        ' negative timeleft.
        If ComboBox6.Text = "Day(s)" Then
            ' Convert.ToInt32 throws a FormatException if ComboBox4 holds text that is not a whole
            ' number.
            mainqrystring = "select *,TIMESTAMPDIFF(day,(DATE_FORMAT(NOW(),'%y-%m-%d')),(DATE_FORMAT(STR_TO_DATE(CONCAT(expiringdate,'/01'),'%m/%y/%d'),'%y-%m-%d'))) as timeleft from inventory where (TIMESTAMPDIFF(day,(DATE_FORMAT(NOW(),'%y-%m-%d')),(DATE_FORMAT(STR_TO_DATE(CONCAT(expiringdate,'/01'),'%m/%y/%d'),'%y-%m-%d'))) <= '" & Convert.ToInt32(ComboBox4.Text) & "') and expiringdate <>'n/a' "

            ColumnHeader5.Text = "Day(s) Left"
        ElseIf ComboBox6.Text = "Week(s)" Then
            mainqrystring = "select *,TIMESTAMPDIFF(week,(DATE_FORMAT(NOW(),'%y-%m-%d')),(DATE_FORMAT(STR_TO_DATE(CONCAT(expiringdate,'/01'),'%m/%y/%d'),'%y-%m-%d'))) as timeleft from inventory where (TIMESTAMPDIFF(week,(DATE_FORMAT(NOW(),'%y-%m-%d')),(DATE_FORMAT(STR_TO_DATE(CONCAT(expiringdate,'/01'),'%m/%y/%d'),'%y-%m-%d'))) <= '" & Convert.ToInt32(ComboBox4.Text) & "') and expiringdate <>'n/a' "
            ColumnHeader5.Text = "Week(s) Left"
        ElseIf ComboBox6.Text = "Month(s)" Then
            mainqrystring = "select *,TIMESTAMPDIFF(month,(DATE_FORMAT(NOW(),'%y-%m-%d')),(DATE_FORMAT(STR_TO_DATE(CONCAT(expiringdate,'/01'),'%m/%y/%d'),'%y-%m-%d'))) as timeleft from inventory where (TIMESTAMPDIFF(month,(DATE_FORMAT(NOW(),'%y-%m-%d')),(DATE_FORMAT(STR_TO_DATE(CONCAT(expiringdate,'/01'),'%m/%y/%d'),'%y-%m-%d'))) <= '" & Convert.ToInt32(ComboBox4.Text) & "') and expiringdate <>'n/a' "
            ColumnHeader5.Text = "Month(s) Left"
        ElseIf ComboBox6.Text = "Year(s)" Then
            mainqrystring = "select *,TIMESTAMPDIFF(year,(DATE_FORMAT(NOW(),'%y-%m-%d')),(DATE_FORMAT(STR_TO_DATE(CONCAT(expiringdate,'/01'),'%m/%y/%d'),'%y-%m-%d'))) as timeleft from inventory where (TIMESTAMPDIFF(year,(DATE_FORMAT(NOW(),'%y-%m-%d')),(DATE_FORMAT(STR_TO_DATE(CONCAT(expiringdate,'/01'),'%m/%y/%d'),'%y-%m-%d'))) <= '" & Convert.ToInt32(ComboBox4.Text) & "') and expiringdate <>'n/a' "
            ColumnHeader5.Text = "Year(s) Left"
        End If
        Dim mysqlcmd As MySqlCommand = New MySqlCommand(mainqrystring, mysqlconn)


        Dim mysqlread As MySqlDataReader = mysqlcmd.ExecuteReader
        Dim noofcolumns As Integer = mysqlread.FieldCount
        Dim My_listview As ListViewItem

        For count = 1 To noofcolumns

            expiredlistview.BeginUpdate()
            While mysqlread.Read

                My_listview = expiredlistview.Items.Add(mysqlread.Item("itemcode"))
                My_listview.SubItems.Add(mysqlread.Item("productname"))
                My_listview.SubItems.Add(mysqlread.Item("genericname"))
                My_listview.SubItems.Add(mysqlread.Item("qty"))
                My_listview.SubItems.Add(mysqlread.Item("sellingprice"))
                My_listview.SubItems.Add(mysqlread.Item("expiringdate"))
                My_listview.SubItems.Add(mysqlread.Item("timeleft"))
                My_listview.SubItems.Add(mysqlread.Item("critical"))


                My_listview.UseItemStyleForSubItems = False

                My_listview.SubItems.Item(1).ForeColor = Color.FromArgb(50, 50, 50)
                My_listview.SubItems.Item(1).Font = New Font("Arial", 10, FontStyle.Bold)

            End While
            expiredlistview.EndUpdate()


        Next count

        mysqlconn.Close()
        mysqlcmd.Dispose()
        mysqlread.Dispose()


        ' MetroLabel1 shows how many rows matched.
        mysqlcount = expiredlistview.Items.Count
        MetroLabel1.Text = mysqlcount

        ' Banding is applied after the list is filled, shading indices 0, 3, 6 and so on, across
        ' the seven subitems of the eight-column row.
        For I As Integer = 0 To expiredlistview.Items.Count - 1 Step 1

            If I Mod 3 = 0 Then 'if yes, then color the item
                expiredlistview.Items.Item(I).BackColor = Color.FromArgb(255, 229, 204)
                expiredlistview.Items.Item(I).SubItems.Item(1).BackColor = Color.FromArgb(255, 229, 204)
                expiredlistview.Items.Item(I).SubItems.Item(2).BackColor = Color.FromArgb(255, 229, 204)
                expiredlistview.Items.Item(I).SubItems.Item(3).BackColor = Color.FromArgb(255, 229, 204)
                expiredlistview.Items.Item(I).SubItems.Item(4).BackColor = Color.FromArgb(255, 229, 204)
                expiredlistview.Items.Item(I).SubItems.Item(5).BackColor = Color.FromArgb(255, 229, 204)
                expiredlistview.Items.Item(I).SubItems.Item(6).BackColor = Color.FromArgb(255, 229, 204)
                expiredlistview.Items.Item(I).SubItems.Item(7).BackColor = Color.FromArgb(255, 229, 204)

            End If
            ' Subitem 6 is timeleft. Zero or less means the expiry point has been reached, so the
            ' row gets icon 0; for example, -2 is flagged and 1 is not.
            If Convert.ToInt32(expiredlistview.Items.Item(I).SubItems.Item(6).Text) <= 0 Then

                expiredlistview.Items.Item(I).ImageIndex = 0


            End If
        Next
    End Sub

    ''' <summary>
    ''' Starts stockmanualupdates only if it is not already running.
    ''' </summary>
    Private Sub ITalk_Button_110_Click(sender As Object, e As EventArgs) Handles ITalk_Button_110.Click

        If stockmanualupdates.IsBusy Then
            Exit Sub
        Else
            stockmanualupdates.RunWorkerAsync()
        End If
    End Sub

    Private Sub stockmanualupdates_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles stockmanualupdates.DoWork
        Dim mainqrystring As String

        Dim mainstring As String = ""

        ' The log list is emptied on the UI thread before the reload.
        Me.Invoke(New FunctionCall(AddressOf clearlistview3), "")



        Dim mysqlconn As New MySqlConnection
        mysqlconn.ConnectionString = connection
        mysqlconn.Open()


        ' Sorting by id descending puts the latest edit at the top.
        mainqrystring = "select * from stockupdates order by id desc "
        Dim mysqlcmd As MySqlCommand = New MySqlCommand(mainqrystring, mysqlconn)


        Dim mysqlread As MySqlDataReader = mysqlcmd.ExecuteReader
        Dim noofcolumns As Integer = mysqlread.FieldCount
        Dim My_listview As ListViewItem

        ' Rows are read and added inside Me.Invoke, so the list view is changed on the UI thread.
        ' Invoke returns only after the delegate finishes, so the connection is closed after all
        ' rows are read.
        Me.Invoke(Sub()
        For count = 1 To noofcolumns

            ITalk_Listview5.BeginUpdate()
            While mysqlread.Read

                My_listview = ITalk_Listview5.Items.Add(mysqlread.Item("oldproductname"))
                My_listview.SubItems.Add(mysqlread.Item("productname"))
                My_listview.SubItems.Add(mysqlread.Item("oldgenericname"))
                My_listview.SubItems.Add(mysqlread.Item("genericname"))
                My_listview.SubItems.Add(mysqlread.Item("oldsellingprice"))
                My_listview.SubItems.Add(mysqlread.Item("sellingprice"))
                My_listview.SubItems.Add(mysqlread.Item("oldqty"))
                My_listview.SubItems.Add(mysqlread.Item("qty"))
                My_listview.SubItems.Add(mysqlread.Item("dateupdated"))
                My_listview.SubItems.Add(mysqlread.Item("updatedby"))
                My_listview.SubItems.Add(mysqlread.Item("status"))


                ' The icon reflects the direction of a quantity change: 3 for Adjusting Out, and 2
                ' for Adjusting In or Updating. If oldqty equals qty, as with 10 and 10, no icon
                ' is set whatever the status.
                If mysqlread.Item("status") = "Adjusting Out" And mysqlread.Item("oldqty") <> mysqlread.Item("qty") Then
                    My_listview.ImageIndex = 3
                ElseIf mysqlread.Item("status") = "Adjusting In" And mysqlread.Item("oldqty") <> mysqlread.Item("qty") Then
                    My_listview.ImageIndex = 2
                ElseIf mysqlread.Item("status") = "Updating" And mysqlread.Item("oldqty") <> mysqlread.Item("qty") Then
                    My_listview.ImageIndex = 2

                End If

            End While
            ITalk_Listview5.EndUpdate()


        Next count
                  End Sub)

        mysqlconn.Close()
        mysqlcmd.Dispose()
        mysqlread.Dispose()



    End Sub

    ''' <summary>
    ''' Called through Me.Invoke from stockmanualupdates_DoWork to empty ITalk_Listview5 before it
    ''' is refilled.
    ''' </summary>
    Public Sub clearlistview3()

        Me.ITalk_Listview5.Items.Clear()

    End Sub

    ''' <summary>
    ''' Only the Enter key runs manualupdateseach; other keys pass through unchanged.
    ''' </summary>
    Private Sub MetroTextBox4_KeyDown(sender As Object, e As KeyEventArgs) Handles MetroTextBox4.KeyDown
        If e.KeyCode = Keys.Enter Then

            manualupdateseach()

        End If


    End Sub
End Class
