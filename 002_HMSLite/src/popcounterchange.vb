''' <summary>
''' The item pop-up of the single counter sale window: the twin of popup_countersale
''' (pharmacy_main) and multi_popcounterchange (multi_counter_sales), putting the line into
''' counter_sales' list.
''' </summary>
Public Class popcounterchange
    Public costcp As Decimal

    ''' <summary>
    ''' Closing rebuilds the bill from the list (numbers, totals, discount, change), so both add
    ''' and update rely on Me.Close().
    ''' </summary>
    Private Sub popcounterchange_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        counter_sales.commitchanges_counterbill()
    End Sub

    Private Sub popcounterchange_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub popcounterchange_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NumericUpDown4.Focus()
        NumericUpDown4.Select(0, NumericUpDown4.Text.Length)
        NumericUpDown1.Enabled = False
        Me.KeyPreview = True
    End Sub

    Sub summit_l()
        If NumericUpDown4.Value > NumericUpDown1.Value Then
            MsgBox("Quantity exceeds what is in stock")
            Exit Sub
        End If
        For Each item As ListViewItem In counter_sales.ITalk_Listview1.Items
            ' Column 7 is "" for lines added here, so this compares on the product name.
            If MetroTextBox1.Text & "_" = item.SubItems(1).Text & "_" & item.SubItems(7).Text Then
                MsgBox("This item already exist in the checkout list, you can update or delete the record form the list", MsgBoxStyle.Exclamation, "Quantity Check")
                Exit Sub
            End If
        Next
        ' Column order is number, name, qty, UOM, price, line total, cost, then an empty column 7.
        Dim lvi As ListViewItem = counter_sales.ITalk_Listview1.Items.Add(counter_sales.ITalk_Listview1.Items.Count + 1)
        lvi.SubItems.Add(MetroTextBox1.Text)
        lvi.SubItems.Add(NumericUpDown4.Value)
        lvi.SubItems.Add(MetroTextBox3.Text)
        lvi.SubItems.Add(NumericUpDown5.Value)
        lvi.SubItems.Add(NumericUpDown5.Value * NumericUpDown4.Value)
        lvi.SubItems.Add(costcp)
        lvi.SubItems.Add("")
        counter_sales.ComboBox2.Text = Nothing
        Me.Close()
    End Sub

    Sub summit_l_update()
        If NumericUpDown4.Value > NumericUpDown1.Value Then
            MsgBox("Quantity exceeds what is in stock")
            Exit Sub
        End If
        ' Edits the focused row, the one editcounterbillrecord opened this form for.
        counter_sales.ITalk_Listview1.FocusedItem.SubItems(2).Text = NumericUpDown4.Value
        counter_sales.ITalk_Listview1.FocusedItem.SubItems(3).Text = MetroTextBox3.Text
        counter_sales.ITalk_Listview1.FocusedItem.SubItems(4).Text = NumericUpDown5.Value
        counter_sales.ITalk_Listview1.FocusedItem.SubItems(5).Text = NumericUpDown5.Value * NumericUpDown4.Value
        counter_sales.ComboBox2.Text = Nothing
        Me.Close()
    End Sub

    Private Sub ITalk_Button_21_Click(sender As Object, e As EventArgs) Handles ITalk_Button_21.Click
        addtolist()
    End Sub

    Private Sub NumericUpDown4_KeyDown(sender As Object, e As KeyEventArgs) Handles NumericUpDown4.KeyDown
        If e.KeyCode = Keys.Enter Then
            addtolist()
        End If
    End Sub

    ''' <summary>
    ''' The button caption ("Add" or "Update", set by the caller) selects the mode.
    ''' </summary>
    Sub addtolist()
        If String.IsNullOrWhiteSpace(MetroTextBox4.Text) Or String.IsNullOrWhiteSpace(MetroTextBox1.Text) Then
            Exit Sub
        End If
        If NumericUpDown4.Value = 0 Then
            MsgBox("Quantity cannot be Zero(0)", MsgBoxStyle.Exclamation, "Quantity Check !")
        ElseIf ITalk_Button_21.Text = "Add" Then
            summit_l()
        ElseIf ITalk_Button_21.Text = "Update" Then
            summit_l_update()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The caption stands for the pin state of the product in MetroTextBox4.
        If Button1.Text = "UnPin Item" Then
            deletefromdatabasetable("update inventory set pinned = '' where itemcode = @value", MetroTextBox4.Text)
            Button1.BackColor = Color.WhiteSmoke
            Button1.Text = "+ Pin Item"
        Else
            deletefromdatabasetable("update inventory set pinned = 'Yes' where itemcode = @value", MetroTextBox4.Text)
            Button1.BackColor = Color.Green
            Button1.Text = "UnPin Item"
        End If
        showpinneditems()
        counter_sales.loadpinitems()
    End Sub
End Class
