''' <summary>
''' Edits the receiving-cart line add_item opened it for (add_item.ListView1.FocusedItem): the
''' caller fills the fields, Update writes them back into the same columns and recomputes the
''' cart totals.
''' </summary>
Public Class receive_stock_edit

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Columns as addtokart writes them: 3 generic name, 5 UOM, 6 qty, 7 cost price, 9 new
        ' selling price, 10 expiry ("MM/yy" or "n/a").
        With add_item.ListView1.FocusedItem
            .SubItems(3).Text = MetroTextBox2.Text
            .SubItems(5).Text = MetroTextBox3.Text
            .SubItems(6).Text = NumericUpDown4.Value
            .SubItems(7).Text = NumericUpDown5.Value
            .SubItems(9).Text = NumericUpDown1.Value
            If DateTimePicker1.Checked = True Then
                .SubItems(10).Text = DateTimePicker1.Value.ToString("MM/yy")
            Else
                .SubItems(10).Text = "n/a"
            End If
        End With
        add_item.calculateprofit()
        Me.Close()
    End Sub
End Class
