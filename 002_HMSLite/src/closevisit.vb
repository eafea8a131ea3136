Imports MySql.Data.MySqlClient

''' <summary>
''' Ends the visit picked in main_form.MetroGrid2 (TextBox2 reg_no, TextBox3 visitid, TextBox4
''' name; currentcell is its row): endvisit gets today as MM/dd/yyyy and statuss 'visit ended',
''' as registration ends a visit, and the row leaves the grid of visits in progress.
''' </summary>
Public Class closevisit
    Public currentcell As Integer

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            Dim conn As New MySqlConnection(connection)
            conn.Open()
            Dim cmd As New MySqlCommand("update visit_details set endvisit=@endvisit,statuss=@statuss where reg_no=@reg_no and visitid=@visitid", conn)
            cmd.Parameters.AddWithValue("@endvisit", DateTime.Now.ToString("MM/dd/yyyy"))
            cmd.Parameters.AddWithValue("@statuss", "visit ended")
            cmd.Parameters.AddWithValue("@reg_no", TextBox2.Text)
            cmd.Parameters.AddWithValue("@visitid", TextBox3.Text)
            cmd.ExecuteNonQuery()
            conn.Close()
            inserttologs2(currentlyloggedIn, currentlyloggedInusername, DateTime.Now.ToString("dd/MM/yyyy hh:mm tt"), "Ended visit " & TextBox3.Text & " for patient with ID No. " & TextBox2.Text)
            main_form.MetroGrid2.Rows.RemoveAt(currentcell)
            Me.Close()
        Catch ex As MySqlException
            MsgBox(ex.ToString)
        End Try
    End Sub
End Class
