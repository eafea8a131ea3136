' Runs a counter sales screen for building a customer bill. Each time the form is shown it clears
' the bill and picks a five-digit bill number that is not yet used in sales or sales_autosaved.
' The cashier can look up an inventory item by barcode or by product name, and the item opens in
' the popcounterchange dialog for entry or editing. Bill lines sit in ITalk_Listview1. Removing a
' line, or changing TextBox2 or TextBox5, leads to commitchanges_counterbill, which renumbers the
' rows, sums column 5, applies the discount and shows the change due.
Option Explicit On
Imports MySql.Data.MySqlClient
Imports MyBarcode
Imports MetroFramework
Imports System.Security.Cryptography
Imports System.Text
Imports System.Security.Permissions
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports Emgu.CV
Imports Emgu.CV.UI
Imports Emgu.CV.CvEnum
Imports Emgu.CV.Structure
Partial Public Class counter_sales
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These controls are declared WithEvents so that Handles clauses can bind to their events.
    ''' </summary>
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MetroContextMenu1 As MetroFramework.Controls.MetroContextMenu
    Friend WithEvents RemoveToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox18 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Protected WithEvents pdroller As System.Drawing.Printing.PrintDocument
    Protected WithEvents pdroller2 As System.Drawing.Printing.PrintDocument
    Protected WithEvents a4receiptnew As System.Drawing.Printing.PrintDocument
    Protected WithEvents a4receiptinst As System.Drawing.Printing.PrintDocument
    Protected WithEvents a4receipt As System.Drawing.Printing.PrintDocument

    ''' <summary>
    ''' Keeps drawing random bill numbers into Label7 until neither sales nor sales_autosaved holds
    ''' one. On success it names the customer after the number.
    ''' </summary>
    Public Sub genereatebillid()

        Do
            Label7.Text = GenerateRandomString(5)

            Dim command As MySqlCommand
            Dim reader As MySqlDataReader = Nothing
            Dim mysqlconn As MySqlConnection = Nothing
            Try
                Dim overallnumberlookup As Integer = 0
                Dim autosavedoverallnumberlookup As Integer = 0
                mysqlconn = New MySqlConnection
                mysqlconn.ConnectionString = connection
                If mysqlconn.State = ConnectionState.Closed Then
                    mysqlconn.Open()
                End If

                Dim Query As String
                ' The batch returns three result sets in order. Only the counts from the first two
                ' decide whether the number is taken.
                Query = "SELECT count(*) as ridexist FROM sales where billno = @billno;SELECT count(*) as ridexist FROM sales_autosaved where billno = @billno;" & "select count(*) as ghj,id as drtd from sales where id = (select max(id) from sales where invno ='')"
                command = New MySqlCommand(Query, mysqlconn)
                command.Parameters.AddWithValue("@billno", Label7.Text)
                reader = command.ExecuteReader

                If reader.Read Then
                    overallnumberlookup = reader("ridexist")

                End If
                ' NextResult moves the reader to the sales_autosaved count, so the read order must
                ' match the query order.
                reader.NextResult()
                If reader.Read Then
                    autosavedoverallnumberlookup = reader("ridexist")

                End If
                reader.NextResult()
                If reader.Read Then

                End If

                reader.Close()
                mysqlconn.Close()

                ' Continue Do leaves the Try block, so Finally closes the reader and connection
                ' before a new number is drawn. The loop repeats until an unused number turns up.
                If overallnumberlookup > 0 Then
                    Continue Do
                ElseIf autosavedoverallnumberlookup > 0 Then
                    Continue Do
                Else
                End If

                ' For example, bill number 40718 makes the customer box read "Customer40718".
                ComboBox1.Text = "Customer" & Label7.Text
                Exit Do

            Catch ex As MySqlException
                MsgBox(ex.ToString)
                Exit Do
            Finally
                If reader IsNot Nothing Then reader.Close()
                If mysqlconn IsNot Nothing Then mysqlconn.Close()
            End Try

        Loop

    End Sub

    ''' <summary>
    ''' Appends one random decimal digit at a time until the builder reaches lenStr characters, so
    ''' lenStr 5 yields a string like "40718". A new Random is created on each call.
    ''' </summary>
    Public Function GenerateRandomString(ByRef lenStr As Integer, Optional ByVal upper As Boolean = False) As String
        Dim rand As New Random
        Dim chars As Char() = "0123456789".ToCharArray()
        Dim sb As New StringBuilder
        Do
            sb.Append(chars(rand.Next(0, chars.Length)))
        Loop Until sb.Length = lenStr
        Debug.WriteLine(sb.Length)
        Return If(upper, sb.ToString().ToUpper(), sb.ToString())
    End Function

    Public Sub populateproduct()

    End Sub

    ''' <summary>
    ''' Enter looks up the typed text as an inventory item. Down moves focus to ListBox1 and selects
    ''' its first entry. If the list is empty, setting index 0 throws, and the Catch ignores it.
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
    ''' Finds one inventory row and copies its fields into popcounterchange, then opens that dialog
    ''' modally. It uses the form-level mysqlconn rather than a local connection.
    ''' </summary>
    Public Sub withorwithoutbasrcode(ByVal IDno As String)
        ' Closing first makes sure the dialog is not visible, because ShowDialog throws on a form
        ' that is already shown.
        popcounterchange.Close()
        Dim command As MySqlCommand
        Dim reader As MySqlDataReader = Nothing
        Try

            Dim Query As String = ""
            Dim Query2 As String = ""
            mysqlconn = New MySqlConnection
            mysqlconn.ConnectionString = connection
            If mysqlconn.State = ConnectionState.Closed Then
                mysqlconn.Open()
            End If
            ' CheckBox1 chooses the lookup column. IDno is matched as a barcode when checked and
            ' as a product name otherwise.
            If CheckBox1.Checked = True Then
                Query2 = "select * from inventory where barcode=@barcode"
            Else
                Query2 = "select * from inventory where productname=@productname"

            End If
            command = New MySqlCommand(Query2, mysqlconn)
            ' Both parameters are always added. Only the one named in the chosen query is used.
            command.Parameters.AddWithValue("@barcode", IDno)
            command.Parameters.AddWithValue("@productname", IDno)
            reader = command.ExecuteReader
            ' Only the first matching row is read. If nothing matches, the dialog opens with
            ' whatever values its fields already hold.
            If reader.Read Then
                popcounterchange.MetroTextBox4.Text = reader("itemcode")
                popcounterchange.MetroTextBox2.Text = reader("genericname")
                popcounterchange.MetroTextBox1.Text = reader("productname")
                popcounterchange.MetroTextBox3.Text = reader("uom")
                popcounterchange.NumericUpDown5.Value = reader("sellingprice")
                popcounterchange.NumericUpDown1.Value = reader("qty")
                popcounterchange.costcp = reader("costprice")
                ' An expiry of "n/a" or an empty string unchecks the date picker. Any other value
                ' is parsed into the picker as text.
                If reader("expiringdate") = "n/a" Or reader("expiringdate") = "" Then
                    popcounterchange.DateTimePicker1.Checked = False
                Else
                    popcounterchange.DateTimePicker1.Text = reader("expiringdate")
                    popcounterchange.DateTimePicker1.Checked = True
                End If
                ' A pinned item turns the dialog's pin button green and changes its caption to
                ' unpin. Unpinned items leave the button as it was.
                If reader("pinned") = "Yes" Then
                    popcounterchange.Button1.BackColor = System.Drawing.Color.Green
                    popcounterchange.Button1.Text = "UnPin Item"
                Else

                End If
                popcounterchange.costcp = reader("costprice")
            End If
            mysqlconn.Close()
            reader.Close()
            command.Dispose()
            popcounterchange.NumericUpDown4.Focus()

            popcounterchange.ShowDialog()

        Catch ex As Exception
            If reader IsNot Nothing Then reader.Close()
            If mysqlconn IsNot Nothing Then mysqlconn.Close()
            MsgBox(ex.ToString)
        End Try


    End Sub

    Private Sub RemoveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemoveToolStripMenuItem.Click
        ITalk_Listview1.FocusedItem.Remove()
        commitchanges_counterbill()
    End Sub

    Private Sub ITalk_Listview1_DoubleClick(sender As Object, e As EventArgs) Handles ITalk_Listview1.DoubleClick
        If ITalk_Listview1.SelectedItems.Count > 0 Then
            editcounterbillrecord()
        End If

    End Sub
    ''' <summary>
    ''' Opens popcounterchange in update mode for the focused bill line. Name, unit, price and
    ''' quantity come from list columns 1, 3, 4 and 2. Item code, generic name and stock come from
    ''' inventory.
    ''' </summary>
    Public Sub editcounterbillrecord()
        Dim command As MySqlCommand
        Dim reader As MySqlDataReader = Nothing
        Try
            popcounterchange.Close()
            popcounterchange.ITalk_Button_21.Text = "Update"
            popcounterchange.MetroTextBox1.Text = ITalk_Listview1.FocusedItem.SubItems(1).Text
            popcounterchange.MetroTextBox3.Text = ITalk_Listview1.FocusedItem.SubItems(3).Text
            ' CDec throws if the column text is not numeric. The Catch then shows the error and
            ' the dialog stays closed.
            popcounterchange.NumericUpDown5.Value = CDec(ITalk_Listview1.FocusedItem.SubItems(4).Text)
            popcounterchange.NumericUpDown4.Value = CDec(ITalk_Listview1.FocusedItem.SubItems(2).Text)

            Dim Query2 As String = ""
            mysqlconn = New MySqlConnection
            mysqlconn.ConnectionString = connection
            If mysqlconn.State = ConnectionState.Closed Then
                mysqlconn.Open()
            End If
            Query2 = "select itemcode,genericname,qty from inventory where productname=@productname"
            command = New MySqlCommand(Query2, mysqlconn)
            ' The product name in column 1 is the only key back to inventory. If that name is
            ' missing from inventory, the three stock fields keep their old values.
            command.Parameters.AddWithValue("@productname", ITalk_Listview1.FocusedItem.SubItems(1).Text)
            reader = command.ExecuteReader

            If reader.Read Then
                popcounterchange.MetroTextBox4.Text = reader("itemcode")
                popcounterchange.MetroTextBox2.Text = reader("genericname")
                popcounterchange.NumericUpDown1.Value = reader("qty")

            End If
            mysqlconn.Close()
            reader.Close()
            command.Dispose()
            popcounterchange.NumericUpDown4.Focus()

            popcounterchange.ShowDialog()

        Catch ex As Exception
            If reader IsNot Nothing Then reader.Close()
            If mysqlconn IsNot Nothing Then mysqlconn.Close()
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Recalculates the bill from ITalk_Listview1. It sums column 5 as line amounts, subtracts the
    ''' discount from TextBox5, compares the result with the paid amount in TextBox2, and updates
    ''' the item count in TextBox1. Any exception, such as non-numeric text in column 5, is
    ''' swallowed and leaves the display partly updated.
    ''' </summary>
    Public Sub commitchanges_counterbill()
        Try
            Dim count As Integer = 1

            Dim total As Decimal
            If ITalk_Listview1.Items.Count > 0 Then
                Dim dataGridView1Row As Integer
                ' Renumbers rows from 1 after any add or removal. Rows 0, 3, 6 and so on are
                ' tinted; other rows get the list's own colour.
                For dataGridView1Row = 0 To (ITalk_Listview1.Items.Count) - 1 Step 1

                    ITalk_Listview1.Items(dataGridView1Row).SubItems(0).Text = count

                    total = total + Convert.ToDecimal(ITalk_Listview1.Items(dataGridView1Row).SubItems(5).Text)
                    count = count + 1

                    If dataGridView1Row Mod 3 = 0 Then
                        ITalk_Listview1.Items(dataGridView1Row).BackColor = System.Drawing.Color.AliceBlue
                    Else
                        ITalk_Listview1.Items(dataGridView1Row).BackColor = ITalk_Listview1.BackColor
                    End If
                Next dataGridView1Row

                If String.IsNullOrWhiteSpace(TextBox5.Text) Then
                    Label2.Text = total
                Else
                    ' The discount percentage uses the total before the discount: total 200,
                    ' discount 15 gives 7.50, and Label2 shows 185. When the lines sum to 0 the
                    ' percentage shows 0.00.
                    TextBox4.Text = If(total = 0, "0.00", Format((ToAmount(TextBox5.Text) * 100) / total, "0.00"))
                    total = total - ToAmount(TextBox5.Text)
                    Label2.Text = total
                End If
            Else
                ' With no lines the total stays at its default of 0, so every total field and the
                ' discount percentage reset to zero.
                TextBox8.Text = total
                TextBox4.Text = "0.00"
                Label2.Text = total
            End If

            If String.IsNullOrWhiteSpace(TextBox2.Text) Then
            Else
                ' TextBox3 holds the net total minus the paid amount. Net 185 with 200 paid gives
                ' -15, which is shown as "Change". Net 185 with 150 paid gives 35, which is shown
                ' as "Missing".
                TextBox3.Text = total - ToAmount(TextBox2.Text)
                If Convert.ToDecimal(TextBox3.Text) > 0 Then
                    Label28.ForeColor = System.Drawing.Color.White

                    Label28.Text = "Missing"
                    GroupBox2.BackColor = System.Drawing.Color.Red

                ElseIf Convert.ToDecimal(TextBox3.Text) = 0 Then
                    Label28.ForeColor = System.Drawing.Color.FromArgb(0, 177, 89)

                    Label28.Text = "No Change"
                    GroupBox2.BackColor = System.Drawing.Color.White
                ElseIf Convert.ToDecimal(TextBox3.Text) < 0 Then
                    Label28.ForeColor = System.Drawing.Color.White

                    Label28.Text = "Change"
                    GroupBox2.BackColor = System.Drawing.Color.FromArgb(0, 177, 89)
                End If
            End If
            ' The item count is the number of bill lines, not the sum of their quantities.
            TextBox1.Text = ITalk_Listview1.Items.Count

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Delete removes the focused line, if there is one, and recomputes the row numbers and
    ''' tinting.
    ''' </summary>
    Private Sub ITalk_Listview1_KeyDown(sender As Object, e As KeyEventArgs) Handles ITalk_Listview1.KeyDown
        If e.KeyCode = Keys.Delete Then
            Dim count As Integer = 1


            Dim total As Decimal
            ' This sets Label2 to the sum before any discount, then commitchanges_counterbill
            ' brings the discount, change and item count up to date.
            If ITalk_Listview1.FocusedItem IsNot Nothing Then ITalk_Listview1.FocusedItem.Remove()

            Dim dataGridView1Row As Integer
            For dataGridView1Row = 0 To (ITalk_Listview1.Items.Count) - 1 Step 1

                ITalk_Listview1.Items(dataGridView1Row).SubItems(0).Text = count

                total = total + Convert.ToDecimal(ITalk_Listview1.Items(dataGridView1Row).SubItems(5).Text)

                count = count + 1

                If dataGridView1Row Mod 3 = 0 Then
                    ITalk_Listview1.Items(dataGridView1Row).BackColor = System.Drawing.Color.AliceBlue

                Else
                    ITalk_Listview1.Items(dataGridView1Row).BackColor = ITalk_Listview1.BackColor
                End If
            Next dataGridView1Row

            Label2.Text = total
            commitchanges_counterbill()
        End If
    End Sub

    ''' <summary>
    ''' Any button other than left selects the item under the pointer and opens ContextMenuStrip1
    ''' there. Clicks on empty space do nothing.
    ''' </summary>
    Private Sub ITalk_Listview1_MouseUp(sender As Object, e As MouseEventArgs) Handles ITalk_Listview1.MouseUp
        If e.Button <> MouseButtons.Left Then
            Dim lvhti As ListViewItem = ITalk_Listview1.GetItemAt(e.X, e.Y)

            If ITalk_Listview1.GetItemAt(e.X, e.Y) IsNot Nothing Then
                ITalk_Listview1.GetItemAt(e.X, e.Y).Selected = True
                ContextMenuStrip1.Show(ITalk_Listview1, New Point(e.X, e.Y))
            End If


        End If
    End Sub

    ''' <summary>
    ''' TextBox2 and TextBox5 share this filter. The single-separator check looks at whichever box
    ''' raised the event. Character code 8 is Backspace, which stays allowed so the user can delete.
    ''' </summary>
    Private Sub TextBox2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox2.KeyPress, TextBox5.KeyPress
        Dim decimalSeparator As String = Application.CurrentCulture.NumberFormat.NumberDecimalSeparator

        ' Allow only numbers and one decimal point
        ' (if a decimal point is not yet in the TextBox).
        e.Handled = Not (Char.IsDigit(e.KeyChar) _
                    Or Asc(e.KeyChar) = 8 _
                    Or (e.KeyChar = decimalSeparator _
                    And sender.Text.IndexOf(decimalSeparator) = -1))
    End Sub

    ''' <summary>
    ''' An emptied box is refilled with 0 and selected, so the next keystroke replaces the zero.
    ''' Setting Text raises this handler again, and on that pass the box is no longer empty. Both
    ''' passes recalculate the bill.
    ''' </summary>
    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged, TextBox5.TextChanged, TextBox5.TextChanged
        If String.IsNullOrWhiteSpace(TextBox2.Text) Then
            TextBox2.Text = 0
            TextBox2.SelectAll()

        End If
        If String.IsNullOrWhiteSpace(TextBox5.Text) Then
            TextBox5.Text = 0
            TextBox5.SelectAll()

        End If

        commitchanges_counterbill()
    End Sub

    Private Sub counter_sales_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
    End Sub

    ''' <summary>
    ''' Resets the bill each time the form is shown, then draws a fresh bill number. Clearing
    ''' TextBox2 raises its TextChanged handler, which puts 0 back into it.
    ''' </summary>
    Private Sub counter_sales_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        ITalk_Listview1.Items.Clear()
        TextBox1.Text = Nothing
        TextBox2.Text = Nothing
        TextBox3.Text = Nothing
        TextBox4.Text = Nothing

        Label2.Text = "0.00"
        genereatebillid()
        ' populateproduct has an empty body, so this call changes nothing.
        populateproduct()

    End Sub
End Class
