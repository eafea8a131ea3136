' Runs a counter sale: it assigns a free bill number, looks up inventory items and passes their
' details to the multi_popcounterchange dialog, and keeps a list view of bill lines with running
' totals. commitchanges_counterbill does the recalculation: row numbers, row banding, the gross
' total from column 5, the discount, the balance and the line count. The delete, remove and
' text-change handlers call it after they change the list or the amounts. Each database lookup
' opens its own MySQL connection, uses parameters, and closes the connection before any modal
' dialog is shown.
Imports MySql.Data.MySqlClient
Imports HMS_Lite.iTalk
Partial Public Class multi_counter_sales
    Inherits System.Windows.Forms.Form

    Friend WithEvents sendtocounterbill As System.ComponentModel.BackgroundWorker
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MetroContextMenu1 As MetroFramework.Controls.MetroContextMenu
    Friend WithEvents RemoveToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Protected WithEvents pdroller As System.Drawing.Printing.PrintDocument
    Protected WithEvents pdroller2 As System.Drawing.Printing.PrintDocument
    Protected WithEvents a4receiptnew As System.Drawing.Printing.PrintDocument
    Protected WithEvents a4receiptinst As System.Drawing.Printing.PrintDocument
    Protected WithEvents a4receipt As System.Drawing.Printing.PrintDocument

    ''' <summary>
    ''' Each pass writes a five-digit candidate into Label7 and counts matches in sales and
    ''' sales_autosaved with one batched command. Only when both counts are zero does it set
    ''' ComboBox1 to "Customer" plus the number and leave the loop. A MySQL error leaves Label7
    ''' holding a candidate that was never checked.
    ''' </summary>
    Public Sub genereatebillid()
        Do
            Label7.Text = GenerateRandomString(5)
            Dim mysql1conn As MySqlConnection = Nothing
            Dim reader1 As MySqlDataReader = Nothing
            Try
                Dim ridexist As Integer = 0
                Dim ridexist1 As Integer = 0
                Dim stmt1, stmt2, stmt3 As String
                mysql1conn = New MySqlConnection
                mysql1conn.ConnectionString = connection
                If mysql1conn.State = ConnectionState.Closed Then
                    mysql1conn.Open()
                End If
                ' The three result sets must be read in this order with NextResult. The first two
                ' both alias their count as ridexist, so the same column name is read for each.
                stmt1 = "SELECT count(*) as ridexist FROM sales where billno = @billno;SELECT count(*) as ridexist FROM sales_autosaved where billno = @billno;select count(*) as ghj,id as drtd from sales where id = (select max(id) from sales where invno ='')"
                Dim cmd1 As New MySqlCommand
                cmd1.CommandText = stmt1
                cmd1.Parameters.AddWithValue("@billno", Label7.Text)
                cmd1.Connection = mysql1conn
                reader1 = cmd1.ExecuteReader
                ' For example, if candidate 04821 is already in sales_autosaved, ridexist is 0 and
                ' ridexist1 is 1. The ElseIf branch is then taken, and the loop draws a new
                ' number.
                If reader1.Read Then
                    ridexist = reader1.Item("ridexist")
                End If
                reader1.NextResult()
                If reader1.Read Then
                    ridexist1 = reader1.Item("ridexist")
                End If
                reader1.NextResult()
                If reader1.Read Then
                End If
                reader1.Close()
                mysql1conn.Close()
                ' A nonzero count in either table falls through the empty branches, so the Do loop
                ' repeats.
                If ridexist > 0 Then
                ElseIf ridexist1 > 0 Then
                Else
                    ComboBox1.Text = "Customer" & Label7.Text
                    Exit Do
                End If
            Catch ex As MySqlException
                MsgBox(ex.ToString())
                If reader1 IsNot Nothing Then reader1.Close()
                If mysql1conn IsNot Nothing Then mysql1conn.Close()
                ' Leaving the loop here stops a failing database from producing a new message box
                ' on every pass.
                Exit Do
            Finally
            End Try
        Loop
    End Sub
    ''' <summary>
    ''' Builds a string of lenStr characters, each picked at random from the ten digits. Because the
    ''' result is a string, leading zeros are kept: a length of 5 can give "03917".
    ''' </summary>
    Public Function GenerateRandomString(ByRef lenStr As Integer,
                               Optional upper As Boolean = False) As String
        Dim characters As String = "0123456789"
        Dim generator As New Random
        Dim chars() As Char = characters.ToCharArray
        Dim str As New System.Text.StringBuilder
        Do
            ' The upper bound of Next is exclusive, so the index runs from 0 to 9.
            str.Append(chars(generator.Next(0, chars.Length)))
        Loop Until (str.Length = lenStr)
        Debug.WriteLine(str.Length)
        Return If(upper, str.ToString.ToUpper(), str.ToString())
    End Function
    Public Sub populateproduct()
    End Sub

    ''' <summary>
    ''' Enter looks up the typed text as a barcode or product name. Down moves focus to ListBox1 and
    ''' selects its first entry; if the list is empty, that assignment throws and the empty Catch
    ''' ignores it.
    ''' </summary>
    Private Sub ComboBox2_KeyDown(sender As Object, e As KeyEventArgs) Handles ComboBox2.KeyDown
        If e.KeyCode = Keys.Enter Then
            withorwithoutbasrcode(ComboBox2.Text)
        End If

        If e.KeyCode = Keys.Down Then
            Try
                ListBox1.Focus()
                ListBox1.SelectedIndex = 0
            Catch ex As Exception

            End Try

        End If
    End Sub
    ''' <summary>
    ''' Closes the dialog so it can be refilled, then subscribes FUNCTIONAME to its EVENTNAME event.
    ''' It then queries inventory by barcode when CheckBox1 is ticked, or by product name otherwise.
    ''' The first matching row fills the dialog, which is then shown modally. If nothing matches,
    ''' the dialog still opens with whatever values it already held.
    ''' </summary>
    Public Sub withorwithoutbasrcode(ByVal IDno As String)
        multi_popcounterchange.Close()
        AddHandler multi_popcounterchange.EVENTNAME, AddressOf FUNCTIONAME
        Dim mysqlconn As MySqlConnection = Nothing
        Dim reader As MySqlDataReader = Nothing
        Try
            Dim fillprices As String
            fillprices = ""
            Dim cmdstring As String
            cmdstring = ""
            mysqlconn = New MySqlConnection
            mysqlconn.ConnectionString = connection
            If (mysqlconn.State = ConnectionState.Closed) Then
                mysqlconn.Open()
            End If

            If CheckBox1.Checked = True Then
                cmdstring = "select * from inventory where barcode=@barcode"
            Else
                cmdstring = "select * from inventory where productname=@productname"
            End If

            Dim cmd As New MySqlCommand
            cmd.CommandText = cmdstring
            ' Both parameters are always added, but only the one named in the chosen statement is
            ' used, so the same IDno serves either query.
            cmd.Parameters.AddWithValue("@barcode", IDno)
            cmd.Parameters.AddWithValue("@productname", IDno)
            cmd.Connection = mysqlconn

            reader = cmd.ExecuteReader
            If reader.Read = True Then
                multi_popcounterchange.MetroTextBox4.Text = reader.Item("itemcode")
                multi_popcounterchange.MetroTextBox2.Text = reader.Item("genericname")
                multi_popcounterchange.MetroTextBox1.Text = reader.Item("productname")
                multi_popcounterchange.MetroTextBox3.Text = reader.Item("uom")
                multi_popcounterchange.NumericUpDown5.Value = reader.Item("sellingprice")
                multi_popcounterchange.NumericUpDown1.Value = reader.Item("qty")
                multi_popcounterchange.costcp = reader.Item("costprice")
                ' An expiringdate of "n/a" or empty unchecks the date picker. Any other value is
                ' assigned as text and the picker is checked.
                If reader.Item("expiringdate") = "n/a" Or reader.Item("expiringdate") = "" Then
                    multi_popcounterchange.DateTimePicker1.Checked = False
                Else
                    multi_popcounterchange.DateTimePicker1.Text = reader.Item("expiringdate")
                    multi_popcounterchange.DateTimePicker1.Checked = True
                End If
                ' Only the "Yes" case changes the pin button; otherwise its current colour and
                ' text are left as they are.
                If reader.Item("pinned") = "Yes" Then
                    multi_popcounterchange.Button1.BackColor = Color.Green
                    multi_popcounterchange.Button1.Text = "UnPin Item"
                Else

                End If
                multi_popcounterchange.costcp = reader.Item("costprice")
            End If

            ' The connection and reader are closed before ShowDialog, so the database connection
            ' is not held while the modal dialog is open.
            mysqlconn.Close()
            reader.Close()
            cmd.Dispose()
            multi_popcounterchange.NumericUpDown4.Focus()
            multi_popcounterchange.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.ToString())
            If reader IsNot Nothing Then reader.Close()
            If mysqlconn IsNot Nothing Then mysqlconn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Removes the focused line, then recomputes numbering and totals so the bill stays consistent.
    ''' </summary>
    Private Sub RemoveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveToolStripMenuItem.Click
        ITalk_Listview1.FocusedItem.Remove()
        commitchanges_counterbill()
    End Sub

    Private Sub ITalk_Listview1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ITalk_Listview1.DoubleClick
        If ITalk_Listview1.SelectedItems.Count > 0 Then
            editcounterbillrecord()
        End If
    End Sub
    ''' <summary>
    ''' Prefills the dialog from the focused row, using column 1 for the product name, 3 for the
    ''' unit, 4 for the price and 2 for the quantity, and relabels its button as Update. It then
    ''' reads itemcode, genericname and stock qty from inventory by product name. The connection is
    ''' held in mysqlconn rather than a local variable.
    ''' </summary>
    Sub editcounterbillrecord()
        Dim reader As MySqlDataReader = Nothing
        Try
            multi_popcounterchange.Close()

            multi_popcounterchange.ITalk_Button_21.Text = "Update"
            multi_popcounterchange.MetroTextBox1.Text = ITalk_Listview1.FocusedItem.SubItems(1).Text
            multi_popcounterchange.MetroTextBox3.Text = ITalk_Listview1.FocusedItem.SubItems(3).Text
            ' CType parses the cell text with the current culture. Non-numeric text throws, the
            ' Catch shows the error, and the dialog is not opened.
            multi_popcounterchange.NumericUpDown5.Value = CType(ITalk_Listview1.FocusedItem.SubItems(4).Text, Decimal)
            multi_popcounterchange.NumericUpDown4.Value = CType(ITalk_Listview1.FocusedItem.SubItems(2).Text, Decimal)

            Dim cmdstring As String
            cmdstring = ""
            mysqlconn = New MySqlConnection
            mysqlconn.ConnectionString = connection
            If mysqlconn.State = ConnectionState.Closed Then
                mysqlconn.Open()
            End If
            cmdstring = "select itemcode,genericname,qty from inventory where productname=@productname"
            Dim cmd As New MySqlCommand
            cmd.CommandText = cmdstring
            cmd.Parameters.AddWithValue("@productname", ITalk_Listview1.FocusedItem.SubItems(1).Text)
            cmd.Connection = mysqlconn
            reader = cmd.ExecuteReader
            If reader.Read = True Then
                multi_popcounterchange.MetroTextBox4.Text = reader.Item("itemcode")
                multi_popcounterchange.MetroTextBox2.Text = reader.Item("genericname")
                multi_popcounterchange.NumericUpDown1.Value = CType(reader.Item("qty"), Decimal)
            End If
            mysqlconn.Close()
            reader.Close()
            cmd.Dispose()
            multi_popcounterchange.NumericUpDown4.Focus()
            multi_popcounterchange.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.ToString)
            If reader IsNot Nothing Then reader.Close()
            If mysqlconn IsNot Nothing Then mysqlconn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Column 5 of each row must hold a decimal line total; a row that cannot be parsed sends
    ''' control to the Catch, leaving the rows before it renumbered.
    ''' </summary>
    Public Sub commitchanges_counterbill()
        Try
            ' Increments each time in the loop. 
            Dim version As Integer = 1

            ' Represents the sum of values in a column of the ListView. 
            Dim totals As Decimal = 0

            ' Adds the numbers from the ListViewItemCollection using a loop. 
            If ITalk_Listview1.Items.Count > 0 Then
                For i = 0 To ITalk_Listview1.Items.Count - 1
                    ' Add a consecutive number to the list items. 
                    ITalk_Listview1.Items(i).SubItems(0).Text = version
                    ' For example, line totals of 120 and 80 give a gross total of 200, which the
                    ' discount block then reduces.
                    totals = totals + Convert.ToDecimal(ITalk_Listview1.Items(i).SubItems(5).Text)
                    version += 1
                    ' Color every third row differently for visual clarity. 
                    If (i Mod 3) = 0 Then
                        ITalk_Listview1.Items(i).BackColor = Color.AliceBlue
                    Else
                        ITalk_Listview1.Items(i).BackColor = ITalk_Listview1.BackColor
                    End If
                Next
                ' With TextBox5 blank, Label2 shows the gross total and TextBox4 keeps its
                ' previous value.
                If String.IsNullOrWhiteSpace(TextBox5.Text) = True Then
                    Label2.Text = totals
                Else
                    ' The discount is shown as a percentage of the gross total. For example, 15
                    ' off 200 gives 7.50, and the net becomes 185. When the lines total 0 the
                    ' percentage shows 0.00.
                    TextBox4.Text = If(totals = 0, "0.00", Format(((ToAmount(TextBox5.Text) * 100) / totals), "0.00"))
                    totals = totals - ToAmount(TextBox5.Text)
                    Label2.Text = totals
                End If
            Else
                ' TextBox8 is only reset when the list is empty, here to 0.
                TextBox8.Text = totals
                TextBox4.Text = "0.00"
                Label2.Text = totals
            End If
            If String.IsNullOrWhiteSpace(TextBox2.Text) = True Then
            Else
                ' TextBox3 is the net total minus TextBox2. A net of 185 against 200 gives -15,
                ' shown as "Change" on green; against 150 it gives 35, shown as "Missing" on red.
                TextBox3.Text = totals - ToAmount(TextBox2.Text)
                If Convert.ToDecimal(TextBox3.Text) > 0 Then
                    Label28.ForeColor = Color.White
                    Label28.Text = "Missing"
                    GroupBox2.BackColor = Color.Red
                ElseIf Convert.ToDecimal(TextBox3.Text) = 0 Then
                    Label28.ForeColor = Color.FromArgb(0, 177, 89)
                    Label28.Text = "No Change"
                    GroupBox2.BackColor = Color.White
                ElseIf Convert.ToDecimal(TextBox3.Text) < 0 Then
                    Label28.ForeColor = Color.White
                    Label28.Text = "Change"
                    GroupBox2.BackColor = Color.FromArgb(0, 177, 89)
                End If
            End If
            ' The line count is written last, so it is skipped if an earlier conversion throws.
            TextBox1.Text = ITalk_Listview1.Items.Count
        Catch ex As Exception
            MsgBox(ex.ToString())
        End Try
    End Sub

    Private Sub ITalk_Listview1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ITalk_Listview1.KeyDown
        If (e.KeyCode = Keys.Delete) Then
            ' This recount sets numbering and the gross total, then commitchanges_counterbill
            ' brings the discount, change and line count up to date.
            Dim version As Integer = 1
            Dim totals As Decimal = 0
            ' With no focused row nothing is removed, but numbering and totals are still
            ' recomputed.
            If ITalk_Listview1.FocusedItem IsNot Nothing Then ITalk_Listview1.FocusedItem.Remove()
            For i = 0 To ITalk_Listview1.Items.Count - 1
                ' Add a consecutive number to the list items. 
                ITalk_Listview1.Items(i).SubItems(0).Text = version
                totals = totals + Convert.ToDecimal(ITalk_Listview1.Items(i).SubItems(5).Text)
                version += 1
                ' Color every third row differently for visual clarity. 
                If (i Mod 3) = 0 Then
                    ITalk_Listview1.Items(i).BackColor = Color.AliceBlue
                Else
                    ITalk_Listview1.Items(i).BackColor = ITalk_Listview1.BackColor
                End If
            Next
            Label2.Text = totals
            commitchanges_counterbill()
        End If
    End Sub

    ''' <summary>
    ''' Any button other than left selects the row under the pointer and opens ContextMenuStrip1
    ''' there. Clicks on empty space show no menu.
    ''' </summary>
    Private Sub ITalk_Listview1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ITalk_Listview1.MouseUp
        If Not (e.Button = MouseButtons.Left) Then
            Dim clickedItem As ListViewItem
            clickedItem = ITalk_Listview1.GetItemAt(e.X, e.Y)
            If Not (ITalk_Listview1.GetItemAt(e.X, e.Y) Is Nothing) Then
                ITalk_Listview1.GetItemAt(e.X, e.Y).Selected = True
                ContextMenuStrip1.Show(ITalk_Listview1, New Point(e.X, e.Y))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Despite its name, this handles TextBox5. It accepts digits, backspace (character code 8) and
    ''' a single culture decimal separator; any other key is marked handled and dropped. For
    ''' example, after "12.5" a second separator is rejected.
    ''' </summary>
    Private Sub TextBox2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox5.KeyPress
        Dim DecimalSeparator As String
        ' Get the NumberDecimalSeparator from the current thread. 
        DecimalSeparator = System.Windows.Forms.Application.CurrentCulture.NumberFormat.NumberDecimalSeparator
        ' Allow the user to enter digits, decimal separator,Or backspace. 
        e.Handled = Not (Char.IsDigit(e.KeyChar) Or Asc(e.KeyChar) = 8 Or (e.KeyChar = DecimalSeparator And sender.Text.IndexOf(DecimalSeparator) = -1))

    End Sub

    ''' <summary>
    ''' This also handles TextBox5. A blank TextBox2 or TextBox5 is reset to 0 and selected, so the
    ''' next keystroke replaces it. Setting TextBox5 raises this event once more with non-blank text
    ''' before the recalculation runs.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox5.TextChanged
        If String.IsNullOrWhiteSpace(TextBox2.Text) = True Then
            TextBox2.Text = 0
            TextBox2.SelectAll()
        End If
        If String.IsNullOrWhiteSpace(TextBox5.Text) = True Then
            TextBox5.Text = 0
            TextBox5.SelectAll()
        End If
        commitchanges_counterbill()
    End Sub


    ''' <summary>
    ''' Clears main_form.MetroTextBox4 when this form closes.
    ''' </summary>
    Private Sub counter_sales_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        main_form.MetroTextBox4.Text = ""
    End Sub
End Class
