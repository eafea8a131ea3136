''' <summary>
''' Posts one expense to the journal, as the other jobs post theirs (post_to_journal): debit to
''' 000011-DAILY EXPENSES, the account accounts_main's daily-expenses statement reads, and credit
''' to 000001-CASH ACCOUNT. The caller sets the title to the signed-in user, who is postedby.
''' </summary>
Public Class post_expense

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The statement parses dateadded with '%m/%d/%Y'.
        Dim dated As String = DateTimePicker1.Value.ToString("MM/dd/yyyy")
        Dim referenceid As String = "EX" & Date.Now.ToString("ddMMyyyyhhmmss")
        post_to_journal(dated, "General Journal", referenceid, "000011-DAILY EXPENSES", 0, NumericUpDown1.Value, TextBox1.Text, Me.Text)
        post_to_journal(dated, "General Journal", referenceid, "000001-CASH ACCOUNT", NumericUpDown1.Value, 0, TextBox1.Text, Me.Text)
        MsgBox("Expense posted", MsgBoxStyle.Information, "")
        Me.Close()
    End Sub
End Class
