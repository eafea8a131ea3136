' A popup adds an item to the main pharmacy form's counter-sale list (ITalk_Listview6), or edits
' one, and recomputes that list's numbers and totals when it closes. The text of ITalk_Button_21
' sets the mode. The button and Enter in the quantity box both go through addtolist, which checks
' the input and then calls summit_l or summit_l_update. Both close the form on success, so
' FormClosing then renumbers rows, totals them, applies the discount and calls
' commitchanges_counterbill. Button1 toggles the item's pinned value in the inventory table.
Imports MySql.Data.MySqlClient

Public Class popup_countersale
    Dim mysqlconn As MySqlConnection
    Dim sqlstr As String
    Dim sql As String
    Dim cmd As MySqlCommand
    Dim dr As MySqlDataReader
    ''' <summary>
    ''' Public, so code outside this form can set it; summit_l writes it into column 6 of each row
    ''' it adds.
    ''' </summary>
    Public costcp As Decimal

    ''' <summary>
    ''' Runs on every close, including Escape, so totals are recomputed even when nothing was added.
    ''' </summary>
    Private Sub popup_countersale_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim a As Integer = 1
        Dim subtotal As Decimal = 0
        For i As Integer = 0 To pharmacy_main.ITalk_Listview6.Items.Count() - 1 Step 1
            pharmacy_main.ITalk_Listview6.Items(i).SubItems.Item(0).Text = a
            ' Column 5 holds each line total; text that is not a number makes ToDecimal throw
            ' here.
            subtotal = subtotal + System.Convert.ToDecimal(pharmacy_main.ITalk_Listview6.Items(i).SubItems.Item(5).Text)
            a = a + 1
            ' Rows 0, 3, 6 and so on are shaded; other rows keep their current color.
            If i Mod 3 = 0 Then
                pharmacy_main.ITalk_Listview6.Items(i).BackColor = Color.AliceBlue
            End If
        Next

        If String.IsNullOrWhiteSpace(pharmacy_main.TextBox4.Text) Then
            pharmacy_main.Label10.Text = subtotal
        Else
            ' TextBox4 is a percentage, so a subtotal of 200 with 10 gives 200 - (10 * 200) / 100
            ' = 180.
            subtotal = subtotal - ((System.Convert.ToDecimal(pharmacy_main.TextBox4.Text) * subtotal) / 100)
            pharmacy_main.Label10.Text = subtotal
        End If

        If Not String.IsNullOrWhiteSpace(pharmacy_main.TextBox2.Text) Then
            ' TextBox2 is subtracted from the discounted subtotal, so 180 with 200 entered gives
            ' -20.
            pharmacy_main.TextBox3.Text = subtotal - System.Convert.ToDecimal(pharmacy_main.TextBox2.Text)
        End If
        pharmacy_main.TextBox1.Text = pharmacy_main.ITalk_Listview6.Items.Count
        pharmacy_main.commitchanges_counterbill()
    End Sub

    Private Sub popup_countersale_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub popup_countersale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        NumericUpDown4.Focus()
        ' Selecting all of the quantity text lets typing replace it at once.
        NumericUpDown4.Select(0, NumericUpDown4.Text.Length)
        ' NumericUpDown1 holds the stock that the quantity is checked against, so it is read-only
        ' here.
        NumericUpDown1.Enabled = False
        If ITalk_Button_21.Text = "Update" Then
            DateTimePicker1.Visible = False
        End If
        ' KeyPreview lets Escape reach the form's KeyUp even when a control has focus.
        Me.KeyPreview = True
    End Sub

    Sub summit_l()
        Dim ucount As Integer = 0
        Dim u As Integer = 0
        If NumericUpDown4.Value > NumericUpDown1.Value Then
            MsgBox("Quantity exceeds what is in stock")
        Else
            For Each item As ListViewItem In pharmacy_main.ITalk_Listview6.Items

                ' Rows added here store "" in column 7, so name "X" gives "X_" = "X" & "_" & ""
                ' and matches. A row with a non-empty column 7 never counts as a duplicate.
                If MetroTextBox1.Text & "_" = item.SubItems.Item(1).Text & "_" & item.SubItems.Item(7).Text Then
                    ucount = ucount + 1
                End If
            Next
            If ucount > 0 Then
                MsgBox("This item already exist in the checkout list, you can update or delete the record form the list", MsgBoxStyle.Exclamation, "Quantity Check")
            Else
                Try

                    Dim lvi As New ListViewItem
                    ' The row number is provisional, because FormClosing renumbers every row.
                    lvi = pharmacy_main.ITalk_Listview6.Items.Add(pharmacy_main.ITalk_Listview6.Items.Count + 1)
                    lvi.SubItems.Add(MetroTextBox1.Text)
                    lvi.SubItems.Add(NumericUpDown4.Value)
                    lvi.SubItems.Add(MetroTextBox3.Text)
                    lvi.SubItems.Add(NumericUpDown5.Value)
                    ' Line total = price × quantity, e.g. 12.50 × 3 = 37.50, which FormClosing
                    ' adds to the subtotal.
                    lvi.SubItems.Add(NumericUpDown5.Value * NumericUpDown4.Value)
                    lvi.SubItems.Add(costcp)
                    lvi.SubItems.Add("")
                    pharmacy_main.ComboBox2.Text = Nothing
                    Me.Close()
                Catch ex As System.Net.WebException
                    MessageBox.Show("Error: " & ex.ToString)
                End Try
            End If
        End If
    End Sub

    Private Sub ITalk_Button_21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ITalk_Button_21.Click
        addtolist()
    End Sub

    Sub summit_l_update()
        Dim ucount As Integer = 0
        Dim u As Integer = 0
        If NumericUpDown4.Value > NumericUpDown1.Value Then
            MsgBox("Quantity exceeds what is in stock")
        Else
            ' This edits the focused row in place; columns 1, 6 and 7 are kept. If no row has
            ' focus, this throws, and addtolist's handler shows the error.
            pharmacy_main.ITalk_Listview6.FocusedItem.SubItems(2).Text = NumericUpDown4.Value
            pharmacy_main.ITalk_Listview6.FocusedItem.SubItems(3).Text = MetroTextBox3.Text
            pharmacy_main.ITalk_Listview6.FocusedItem.SubItems(4).Text = NumericUpDown5.Value
            pharmacy_main.ITalk_Listview6.FocusedItem.SubItems(5).Text = NumericUpDown5.Value * NumericUpDown4.Value
            pharmacy_main.ComboBox2.Text = Nothing
            Me.Close()
        End If
    End Sub
    Private Sub NumericUpDown4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles NumericUpDown4.KeyDown
        If e.KeyCode = Keys.Enter Then
            addtolist()
        End If
    End Sub
    Sub addtolist()
        Try
            ' Without an item code or a name, nothing happens and no message is shown.
            If String.IsNullOrWhiteSpace(MetroTextBox4.Text) Or String.IsNullOrWhiteSpace(MetroTextBox1.Text) Then
                Exit Sub
            End If

            ' Any other button text leaves the list untouched.
            If ITalk_Button_21.Text = "Add" Then
                If NumericUpDown4.Value = 0 Then
                    MsgBox("Quantity cannot be Zero(0)", MsgBoxStyle.Exclamation, "Quantity Check !")
                Else
                    summit_l()
                End If

            ElseIf ITalk_Button_21.Text = "Update" Then
                If NumericUpDown4.Value = 0 Then
                    MsgBox("Quantity cannot be Zero(0)", MsgBoxStyle.Exclamation, "Quantity Check !")
                Else
                    summit_l_update()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The button's own text tracks the pin state. After each update, this form's pinned list
        ' and the main form's pinned list are reloaded.
        If Button1.Text = "UnPin Item" Then
            deletefromdatabasetable("update inventory set pinned = '' where itemcode = @value", MetroTextBox4.Text)
            showpinneditems()
            Button1.BackColor = Color.WhiteSmoke
            Button1.Text = "+ Pin Item"
            pharmacy_main.loadpinitems()
        Else
            deletefromdatabasetable("update inventory set pinned = 'Yes' where itemcode = @value", MetroTextBox4.Text)
            showpinneditems()
            Button1.BackColor = Color.Green
            Button1.Text = "UnPin Item"
            pharmacy_main.loadpinitems()
        End If
    End Sub
End Class
