' Saves edits to one row of the testranges table and copies them into the focused row of
' lab_screen's ListView18. Button1 builds a parameterised update keyed by the id held in Label1,
' runs it on a new connection opened with the shared connection string, then updates the list row
' and closes the form. Button2 closes the form without saving.
Imports MySql.Data.MySqlClient
Imports System.Data
Imports System.Data.Sql
Public Class edit_testrange

    Dim mysqlconn As MySqlConnection
    Dim sqlstr, sql As String
    Dim cmd As MySqlCommand
    Dim dr As MySqlDataReader
    Private Sub edit_testrange_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    'UPDATING TEST/PARAMETERS/RANGES
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim command As New MySqlCommand
        Dim datenow As Date = Now
        Dim otype As String = ""
        mysqlconn = New MySqlConnection
        mysqlconn.ConnectionString = connection
        If mysqlconn.State = ConnectionState.Closed Then
            mysqlconn.Open()
        End If
        Dim cmd As New MySqlCommand

        Try
            With cmd
                .CommandText = "update testranges set testname=@test,ranges=@ranges,amount=@amount where id = @id"
                .Connection = mysqlconn
                .CommandType = CommandType.Text
                .Parameters.AddWithValue("@test", TextBox79.Text)
                .Parameters.AddWithValue("@ranges", TextBox80.Text)
                .Parameters.AddWithValue("@amount", NumericUpDown1.Value)
                ' The row id comes from Label1's text, so Label1 must hold the row's id before
                ' Button1 is clicked.
                .Parameters.AddWithValue("@id", Label1.Text)
            End With

            Try
                If mysqlconn.State = ConnectionState.Closed Then
                mysqlconn.Open()
            End If
            cmd.ExecuteNonQuery()
            mysqlconn.Close()
            ' These lines run only after ExecuteNonQuery returns; a MySqlException jumps to the
            ' catch and leaves the list and the form as they were.
            lab_screen.ListView18.FocusedItem.SubItems(0).Text = TextBox79.Text
            lab_screen.ListView18.FocusedItem.SubItems(1).Text = TextBox80.Text
                lab_screen.ListView18.FocusedItem.SubItems(2).Text = NumericUpDown1.Value
            Me.Close()


            Catch myerror As MySqlException
                ' Shows the whole exception text and keeps the form open, so the user can correct
                ' the values and click again.
                MsgBox(myerror.ToString)
            Finally
        End Try


        Finally
            ' The outer Finally runs on every exit from the Try, whether the update succeeds or
            ' fails, so the command and the connection are always disposed.
            If Not (cmd Is Nothing) Then
                cmd.Dispose()
            End If
            mysqlconn.Dispose()
        End Try

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
