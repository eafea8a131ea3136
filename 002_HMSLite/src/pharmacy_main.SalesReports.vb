' Sales and counter-bill screens of the pharmacy main form: editing or removing counter-bill rows
' through a context menu, closing and reopening report tabs, filling report filter combo boxes
' from MySQL, and listing processed sales per employee with a grand total. Report buttons reattach
' their tab page and then call loademployeenames with their own control name, which picks the
' combo box to fill. The close pictures detach the selected tab and call settext to retitle the
' header label. Each database routine opens its own connection from the connection string, reads,
' and closes it before returning.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Partial Public Class pharmacy_main
    Inherits Syncfusion.WinForms.Controls.SfForm

#Region "Required Variables"

#End Region

    Friend WithEvents ITalk_Button_21 As iTalk.iTalk_Button_2

    Private Sub ITalk_Listview6_MouseUp(sender As Object, e As MouseEventArgs) Handles ITalk_Listview6.MouseUp
        ' Any button except the left one (right or middle) selects the row under the pointer and
        ' opens ContextMenuStrip1 at that spot; clicks on empty space show no menu.
        If e.Button <> Windows.Forms.MouseButtons.Left Then
            Dim lvItem = ITalk_Listview6.GetItemAt(e.X, e.Y)
            If ITalk_Listview6.GetItemAt(e.X, e.Y) IsNot Nothing Then
                ITalk_Listview6.GetItemAt(e.X, e.Y).Selected = True
                ContextMenuStrip1.Show(ITalk_Listview6, New Point(e.X, e.Y))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills a popup_countersale dialog from the focused ITalk_Listview6 row and shows it modally
    ''' with its button relabelled "Update". A row must be focused, which the context menu path
    ''' ensures by opening only over an item. Cell 1 is the product name, cell 2 goes to
    ''' NumericUpDown4, cell 3 to MetroTextBox3 and cell 4 to NumericUpDown5.
    ''' </summary>
    Sub editcounterbillrecord()

        Dim pc As New popup_countersale
        pc.ITalk_Button_21.Text = "Update"
        pc.MetroTextBox1.Text = ITalk_Listview6.FocusedItem.SubItems(1).Text
        pc.MetroTextBox3.Text = ITalk_Listview6.FocusedItem.SubItems(3).Text
        ' The cell text is converted implicitly to the Decimal Value, so the cell must hold a
        ' number inside the control's Minimum..Maximum range.
        pc.NumericUpDown5.Value = ITalk_Listview6.FocusedItem.SubItems(4).Text
        pc.NumericUpDown4.Value = ITalk_Listview6.FocusedItem.SubItems(2).Text
        Try
            Dim sql As String = ""
            Dim cmd As MySqlCommand
            Dim reader As MySqlDataReader


            ' Assigns a fresh connection to the mysqlconn variable declared outside this method
            ' rather than a local one.
            mysqlconn = New MySqlConnection
            mysqlconn.ConnectionString = connection

            If mysqlconn.State = ConnectionState.Closed Then
                mysqlconn.Open()
            End If
            ' The product name from the list row is the lookup key for the inventory row that
            ' supplies item code, generic name and stock quantity.
            sql = "select itemcode,genericname,qty from inventory where productname=@productname"
            cmd = New MySqlCommand
            cmd.CommandText = sql

            cmd.Parameters.AddWithValue("@productname", ITalk_Listview6.FocusedItem.SubItems(1).Text)
            cmd.Connection = mysqlconn
            reader = cmd.ExecuteReader


            ' Only the first matching inventory row is used; with no match the three inventory
            ' fields keep their defaults.
            If reader.Read Then
                pc.MetroTextBox4.Text = reader.Item("itemcode")
                pc.MetroTextBox2.Text = reader.Item("genericname")
                pc.NumericUpDown1.Value = reader.Item("qty")

            End If
            mysqlconn.Close()
            reader.Close()
            cmd.Dispose()
            ' Focus goes to NumericUpDown4 before the dialog opens so that this field is active
            ' when it appears.
            pc.NumericUpDown4.Focus()
            pc.ShowDialog()


        Catch ex As Exception
            ' Any failure, including from the query, is reported with the full exception text and
            ' the dialog is not shown.
            MsgBox(ex.ToString)


        End Try

    End Sub
    Private Sub ITalk_Button_126_Click(sender As Object, e As EventArgs) Handles ITalk_Button_126.Click
        Dim acT As New autosaved_transactions
        acT.ShowDialog()
    End Sub
    Private Sub RemoveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemoveToolStripMenuItem.Click
        ' The row is removed before commitchanges_counterbill runs, so that call sees the list
        ' without it.
        ITalk_Listview6.FocusedItem.Remove()
        commitchanges_counterbill()
    End Sub

    Private Sub EditRecordToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditRecordToolStripMenuItem.Click
        editcounterbillrecord()
    End Sub
    Private Sub PictureBox6_Click(sender As Object, e As EventArgs) Handles PictureBox6.Click
        Try

            ' Setting Parent to Nothing takes the page out of the tab control without disposing
            ' it, which lets the report buttons reattach the same page later.
            Dim i As Integer = MetroTabControl2.SelectedIndex
            MetroTabControl2.TabPages(i).Parent = Nothing
            ' With tabs left, settext reads the new selected tab's title; with none left
            ' SelectedIndex is -1, the indexer throws and the Catch clears the label.
            settext("1")
            If MetroTabControl2.TabPages.Count = 0 Then
                Label42.Text = ""
            End If
        Catch ex As Exception
            If MetroTabControl2.TabPages.Count = 0 Then
                Label42.Text = ""
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Copies the selected tab's title in upper case to that tab control's header label: "1" maps
    ''' MetroTabControl2 to Label42, "2" maps MetroTabControl3 to Label1, "3" maps MetroTabControl4
    ''' to Label11; any other value changes nothing.
    ''' </summary>
    Sub settext(ByVal io As String)
        If io = "1" Then
            Dim i As Integer = MetroTabControl2.SelectedIndex
            Label42.Text = MetroTabControl2.TabPages(i).Text.ToUpper
            If MetroTabControl2.TabPages.Count = 0 Then
                Label42.Text = ""
            End If
        ElseIf io = "2" Then
            Dim i As Integer = MetroTabControl3.SelectedIndex
            Label1.Text = MetroTabControl3.TabPages(i).Text.ToUpper
            If MetroTabControl3.TabPages.Count = 0 Then
                Label1.Text = ""
            End If
        ElseIf io = "3" Then
            Dim i As Integer = MetroTabControl4.SelectedIndex
            Label11.Text = MetroTabControl4.TabPages(i).Text.ToUpper
            If MetroTabControl4.TabPages.Count = 0 Then
                Label11.Text = ""
            End If
        End If

    End Sub
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Try
            Dim i As Integer = MetroTabControl3.SelectedIndex
            MetroTabControl3.TabPages(i).Parent = Nothing
            settext("2")
            If MetroTabControl3.TabPages.Count = 0 Then
                Label1.Text = ""
            End If
        Catch ex As Exception
            If MetroTabControl3.TabPages.Count = 0 Then
                Label1.Text = ""
            End If
        End Try
    End Sub
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        Try
            Dim i As Integer = MetroTabControl4.SelectedIndex
            MetroTabControl4.TabPages(i).Parent = Nothing
            settext("3")
            If MetroTabControl4.TabPages.Count = 0 Then
                Label11.Text = ""
            End If
        Catch ex As Exception
            If MetroTabControl4.TabPages.Count = 0 Then
                Label11.Text = ""
            End If
        End Try
    End Sub
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        ' The button text doubles as state: ">" means the left panel is collapsed and "<" means it
        ' is open; any other text leaves both unchanged.
        If Button12.Text = ">" Then
            SplitContainer1.Panel1Collapsed = False
            Button12.Text = "<"
        ElseIf Button12.Text = "<" Then
            SplitContainer1.Panel1Collapsed = True
            Button12.Text = ">"
        End If


    End Sub


    ''' <summary>
    ''' Fills a report filter combo box chosen by the calling button's Name: ITalk_Button_122 loads
    ''' employees from sales into ComboBox12, ITalk_Button_121 loads products from sales into
    ''' ComboBox8, ITalk_Button_120 loads categories from inventory into ComboBox9. Each list is
    ''' cleared, starts with "All", then holds distinct values in ascending order. Only
    ''' MySqlException is caught here.
    ''' </summary>
    Sub loademployeenames(ByVal sendername As String)
        Select Case sendername
            Case "ITalk_Button_122" ' employeesales

                Try
                    Dim i As Integer = 0
                    Dim mysqlconn As MySqlConnection
                    mysqlconn = New MySqlConnection
                    ComboBox12.Items.Clear()
                    mysqlconn.ConnectionString = connection
                    If mysqlconn.State = ConnectionState.Closed Then
                        mysqlconn.Open()
                    End If


                    ' "All" is the sentinel that ITalk_Button_119 tests to drop the employee
                    ' filter.
                    ComboBox12.Items.Add("All")
                    Dim sql As String = "SELECT distinct employeename from sales order by employeename Asc"
                    Dim cmd As New MySqlCommand
                    cmd.CommandText = sql
                    cmd.Connection = mysqlconn
                    Dim reader As MySqlDataReader = cmd.ExecuteReader
                    While reader.Read

                        ComboBox12.Items.Add((reader("employeename")))
                    End While

                    reader.Close()
                    mysqlconn.Close()
                Catch myerror As MySqlException
                    MsgBox(myerror.ToString)
                Finally

                End Try
            Case "ITalk_Button_121" 'productsales
                Try
                    Dim i As Integer = 0
                    Dim mysqlconn As MySqlConnection
                    ComboBox8.Items.Clear()
                    mysqlconn = New MySqlConnection
                    mysqlconn.ConnectionString = connection
                    If mysqlconn.State = ConnectionState.Closed Then
                        mysqlconn.Open()
                    End If

                    ComboBox8.Items.Add("All")
                    Dim sql As String = "SELECT distinct productname from sales order by productname Asc"
                    Dim cmd As New MySqlCommand
                    cmd.CommandText = sql
                    cmd.Connection = mysqlconn
                    Dim reader As MySqlDataReader = cmd.ExecuteReader
                    While reader.Read

                        ComboBox8.Items.Add((reader("productname")))
                    End While
                    reader.Close()
                    mysqlconn.Close()
                Catch myerror As MySqlException
                    MsgBox(myerror.ToString)
                Finally

                End Try
            Case "ITalk_Button_120" 'pricelisttab
                Try
                    Dim i As Integer = 0
                    ComboBox9.Items.Clear()
                    Dim mysqlconn As MySqlConnection
                    mysqlconn = New MySqlConnection
                    mysqlconn.ConnectionString = connection
                    If mysqlconn.State = ConnectionState.Closed Then
                        mysqlconn.Open()
                    End If

                    ComboBox9.Items.Add("All")
                    Dim sql As String = "SELECT distinct productcategory from inventory order by productcategory Asc"
                    Dim cmd As New MySqlCommand
                    cmd.CommandText = sql
                    cmd.Connection = mysqlconn
                    Dim reader As MySqlDataReader = cmd.ExecuteReader
                    While reader.Read
                        ' Blank or whitespace-only categories are left out so the list has no
                        ' empty entries.
                        If String.IsNullOrWhiteSpace(reader("productcategory")) Then


                        Else
                            ComboBox9.Items.Add((reader("productcategory")))
                        End If

                    End While

                    reader.Close()
                    mysqlconn.Close()
                Catch myerror As MySqlException
                    MsgBox(myerror.ToString)
                Finally

                End Try
        End Select
    End Sub

    ''' <summary>
    ''' Reattaches the page in case it was closed earlier, selects it, and puts the button caption
    ''' in the header; the late-bound sender.name must equal a Case string in loademployeenames or
    ''' no combo is filled.
    ''' </summary>
    Private Sub ITalk_Button_122_Click(sender As Object, e As EventArgs) Handles ITalk_Button_122.Click
        MetroTabControl4.Visible = True
        MetroTabPage13.Parent = MetroTabControl4
        Me.MetroTabControl4.SelectedTab = Me.MetroTabPage13
        Label11.Text = sender.text.ToString.ToUpper
        loademployeenames(sender.name.ToString)
    End Sub
    Private Sub ITalk_Button_121_Click(sender As Object, e As EventArgs) Handles ITalk_Button_121.Click
        MetroTabControl4.Visible = True
        MetroTabPage14.Parent = MetroTabControl4
        Me.MetroTabControl4.SelectedTab = Me.MetroTabPage14
        Label11.Text = sender.text.ToString.ToUpper
        loademployeenames(sender.name.ToString)
    End Sub

    Private Sub ITalk_Button_120_Click(sender As Object, e As EventArgs) Handles ITalk_Button_120.Click
        MetroTabControl4.Visible = True
        MetroTabPage15.Parent = MetroTabControl4
        Me.MetroTabControl4.SelectedTab = Me.MetroTabPage15
        Label11.Text = sender.text.ToString.ToUpper
        loademployeenames(sender.name.ToString)

    End Sub
    ''' <summary>
    ''' Lists processed sales in ITalk_Listview10 and shows their total in Label91. ComboBox12 "All"
    ''' drops the employee filter and CheckBox4 adds a date range, giving four query variants.
    ''' </summary>
    Private Sub ITalk_Button_119_Click(sender As Object, e As EventArgs) Handles ITalk_Button_119.Click
        Dim conninfoo As String = ""
        Dim connecttionx As MySqlConnection
        Dim cmd As MySqlCommand
        Dim reader As MySqlDataReader
        Dim mystring As String
        Dim totalamout As Decimal = 0.00
        connecttionx = New MySqlConnection
        connecttionx.ConnectionString = connection
        connecttionx.Open()
        Dim i As Integer = 1
        ITalk_Listview10.Items.Clear()

        If ComboBox12.Text = "All" Then
            If CheckBox4.Checked Then
                ' STR_TO_DATE parses the stored text and both picker texts with the pattern
                ' weekday, month name, day, year, so DateTimePicker4 and DateTimePicker7 must
                ' display that long format; text that does not parse yields NULL and such rows
                ' fall outside BETWEEN.
                mystring = "select billno,datetimeprocessed,employeename,productname,qty,uom,expiringdate,price,(qty * price) as totalamount,customername from sales where  status='Processed' and (STR_TO_DATE(datetimeprocessed,'%W, %M %d, %Y')) between (STR_TO_DATE(@datefrom,'%W, %M %d, %Y'))  AND  (STR_TO_DATE(@dateto,'%W, %M %d, %Y')) order by employeename Asc"

            Else
                mystring = "select billno,datetimeprocessed,employeename,productname,qty,uom,expiringdate,price,(qty * price) as totalamount,customername from sales where  status='Processed' order by employeename Asc"
            End If
        Else
            If CheckBox4.Checked Then
                mystring = "select billno,datetimeprocessed,employeename,productname,qty,uom,expiringdate,price,(qty * price) as totalamount,customername from sales where employeename = @employeename and status='Processed' and (STR_TO_DATE(datetimeprocessed,'%W, %M %d, %Y')) between (STR_TO_DATE(@datefrom,'%W, %M %d, %Y'))  AND  (STR_TO_DATE(@dateto,'%W, %M %d, %Y')) order by employeename Asc"
            Else
                mystring = "select billno,datetimeprocessed,employeename,productname,qty,uom,expiringdate,price,(qty * price) as totalamount,customername from sales where employeename = @employeename and status='Processed' order by employeename Asc"
            End If

        End If


        cmd = New MySqlCommand(mystring, connecttionx)
        ' All three parameters are added in every case; variants that lack a placeholder simply do
        ' not use them.
        cmd.Parameters.AddWithValue("@employeename", ComboBox12.Text)
        cmd.Parameters.AddWithValue("@datefrom", DateTimePicker4.Text)
        cmd.Parameters.AddWithValue("@dateto", DateTimePicker7.Text)
        reader = cmd.ExecuteReader

        ' The outer loop runs once per field, but the inner Do While consumes the reader on its
        ' first pass, so later passes add no rows.
        For i = 1 To reader.FieldCount

            ITalk_Listview10.BeginUpdate()
            Do While reader.Read
                Dim addr As ListViewItem
                addr = ITalk_Listview10.Items.Add(reader.Item("billno"))
                addr.SubItems.Add(reader.Item("productname"))
                addr.SubItems.Add(reader.Item("qty"))
                addr.SubItems.Add(reader.Item("uom"))
                addr.SubItems.Add(reader.Item("expiringdate"))
                addr.SubItems.Add(reader.Item("price"))
                addr.SubItems.Add(reader.Item("totalamount"))
                addr.SubItems.Add(reader.Item("employeename"))

                addr.SubItems.Add(reader.Item("datetimeprocessed"))
                addr.SubItems.Add(reader.Item("customername"))
                ' Rows at index 0, 3, 6 and so on get a grey background for readability.
                If addr.Index Mod 3 = 0 Then
                    addr.BackColor = Color.LightGray
                End If
            Loop
            ITalk_Listview10.EndUpdate()
        Next
        connecttionx.Close()
        cmd.Dispose()
        reader.Dispose()
        ' The total is rebuilt from the list cells: sub-item 2 holds qty and sub-item 5 holds
        ' price, their text multiplied as numbers; for example qty 3 at price 12.50 adds 37.50.
        For i = 0 To ITalk_Listview10.Items.Count - 1
            totalamout += CDbl(ITalk_Listview10.Items.Item(i).SubItems(2).Text * ITalk_Listview10.Items.Item(i).SubItems(5).Text)

        Next
        ' The sum is shown with two decimals, so 37.5 displays as 37.50 and an empty result as
        ' 0.00.
        Label91.Text = Format((totalamout), "0.00")

    End Sub

End Class
