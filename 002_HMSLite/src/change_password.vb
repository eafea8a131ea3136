Imports MySql.Data.MySqlClient

''' <summary>
''' The signed-in user (currentlyloggedInusername, set at sign-in) changes their own password.
''' Passwords are stored as getSHA1Hash gives them, as at sign-in and in add_login.
''' </summary>
Public Class change_password

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The two new-password boxes must match before the database is touched; a mismatch stops
        ' here without checking the old password.
        If TextBox2.Text <> TextBox3.Text Then
            MsgBox("The new passwords do not match", MsgBoxStyle.Exclamation, "")
            Exit Sub
        End If
        Try
            Dim conn As New MySqlConnection(connection)
            conn.Open()
            Dim cmd As New MySqlCommand("select count(*) from logintable where username = @username and password = @password", conn)
            cmd.Parameters.AddWithValue("@username", currentlyloggedInusername)
            cmd.Parameters.AddWithValue("@password", getSHA1Hash(TextBox1.Text))
            ' The old password is checked by hashing TextBox1 and counting rows with this username
            ' and hash; a count of 0 means no match and ends before any update.
            If Convert.ToInt32(cmd.ExecuteScalar()) = 0 Then
                conn.Close()
                MsgBox("The old password is wrong", MsgBoxStyle.Exclamation, "")
                Exit Sub
            End If
            ' The update reuses the still-open connection, so it runs only after the check passed.
            cmd = New MySqlCommand("update logintable set password = @password where username = @username", conn)
            cmd.Parameters.AddWithValue("@username", currentlyloggedInusername)
            cmd.Parameters.AddWithValue("@password", getSHA1Hash(TextBox2.Text))
            cmd.ExecuteNonQuery()
            conn.Close()
            MsgBox("Password changed", MsgBoxStyle.Information, "")
            Me.Close()
        Catch ex As MySqlException
            MsgBox(ex.ToString)
        End Try
    End Sub
End Class
