' Shows the lab tests requested for the visit id in TextBox1 in a grid, prices each test, and
' saves edited results, comments and amounts back to the database. Loading runs once the form is
' shown. One query fills the grid, then a second pass looks up each test's amount in testranges
' and totals the amounts into NumericUpDown1. The save button commits the grid edit, disables the
' grid and hands the writes to a background worker. The worker's completion handler re-enables the
' grid and reports the outcome.
Imports MySql.Data.MySqlClient
Imports System.ComponentModel
Public Class requested_test
    Dim mysqlconn As MySqlConnection
    Dim sqlstr As String
    Dim sql As String
    Dim cmd As MySql.Data.MySqlClient.MySqlCommand
    Dim dr As MySql.Data.MySqlClient.MySqlDataReader
    Private Sub requested_test_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        Me.Refresh()
        ' Turned off so BackgroundWorker1_DoWork can read MetroGrid1 and TextBox1 directly from
        ' its worker thread.
        CheckForIllegalCrossThreadCalls = False
    End Sub
    Public Sub loadtable()
        Dim dt As New DataTable
        Dim ds As New DataSet
        mysqlconn = New MySqlConnection
        mysqlconn.ConnectionString = connection_module.connection
        Dim selectsql As String
        Dim autodg As String
        Dim adapter As MySqlDataAdapter
        Dim cmd As MySqlCommand
        Try
            mysqlconn.Open()
            selectsql = "SELECT * FROM lab_request where visitid = @visitid"
            cmd = New MySqlCommand(selectsql, mysqlconn)
            cmd.Parameters.AddWithValue("@visitid", TextBox1.Text)
            adapter = New MySqlDataAdapter(cmd)
            adapter.Fill(ds, "Autofill")
            If ds.Tables(0).Rows.Count > 0 Then
                For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                    ' Rows.Add appends, so when the grid starts empty the new row sits at index i
                    ' and the cell writes below land on it.
                    Me.MetroGrid1.Rows.Add()
                    With Me.MetroGrid1
                        .GridColor = Color.Black
                        .Font = New Font("tahoma", 11)
                        .Rows(i).Cells(0).Value = (ds.Tables(0).Rows(i).Item("labtestname"))
                        .Rows(i).Cells(1).Value = ds.Tables(0).Rows(i).Item("results")
                        .Rows(i).Cells(2).Value = ds.Tables(0).Rows(i).Item("typee")
                        ' The price column starts blank and the second pass fills it from
                        ' testranges.
                        .Rows(i).Cells(3).Value = ""
                        .Rows(i).Cells(4).Value = (ds.Tables(0).Rows(i).Item("comment"))
                        .AutoResizeRows()
                    End With

                    ' Rows 1, 2, 4 and 5 are tinted, while rows 0, 3 and 6 keep the default
                    ' colour.
                    If MetroGrid1.Rows(i).Index Mod 3 <> 0 Then MetroGrid1.Rows(i).DefaultCellStyle.BackColor = Color.AliceBlue
                Next i
            Else

            End If

            mysqlconn.Close()
            cmd.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' price holds the running total of found amounts. It starts as Nothing, so NumericUpDown1
        ' is left alone until the first amount is found.
        Dim price As String

        ' Any exception here ends the price pass for the remaining rows and shows its message.
        Try
            Dim i As Integer
            For Each r As DataGridViewRow In MetroGrid1.Rows
                mysqlconn.Open()

                Dim row(r.Cells.Count - 1) As Object
                Dim id As Integer
                ' Clear empties the Autofill table so the Fill below leaves only this test's
                ' amount rows. Without it, Rows(0) would keep returning the first test's amount.
                ds.Clear()
                Dim selectsql1 As String
                Dim autodg1 As String
                Dim adapter1 As MySqlDataAdapter
                Dim cmd1 As MySqlCommand
                selectsql1 = "SELECT amount FROM testranges where testname = @testname"
                cmd1 = New MySqlCommand(selectsql1, mysqlconn)
                cmd1.Parameters.AddWithValue("@testname", r.Cells(0).Value)
                adapter1 = New MySqlDataAdapter(cmd1)
                adapter1.Fill(ds, "Autofill")
                If ds.Tables(0).Rows.Count > 0 Then
                    ' i is never assigned, so it stays 0 and the first matching testranges row is
                    ' used. With amounts 50 and 30 for two tests, price becomes 50 and then 80.
                    r.Cells(3).Value = (ds.Tables(0).Rows(i).Item("amount"))
                    price = price + ds.Tables(0).Rows(i).Item("amount")
                Else

                End If
                If String.IsNullOrWhiteSpace(price) Then
                Else
                    ' The total text is converted to Decimal, so the control shows the running
                    ' total after each row.
                    NumericUpDown1.Value = price
                End If

                mysqlconn.Close()
                cmd1.Dispose()
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            mysqlconn.Close()
        End Try
    End Sub

    Private Sub requested_test_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        loadtable()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' RunWorkerAsync throws if a save is still running, so a second click is ignored.
        If BackgroundWorker1.IsBusy Then Return
        ' Commits any cell still being edited so the worker reads the typed value.
        MetroGrid1.EndEdit()
        MetroGrid1.Enabled = False
        BackgroundWorker1.RunWorkerAsync()
    End Sub
    Public Delegate Sub FunctionCall(ByVal param As Object)
    Public Delegate Sub FunctionCall2(ByVal param As Object, ByVal p1 As Object, ByVal p2 As Object, ByVal p3 As Object)
    Public Delegate Sub FunctionCall3(ByVal param As Object, ByVal p1 As Object, ByVal p2 As Object, ByVal p3 As Object, ByVal p4 As Object, ByVal p5 As Object, ByVal p6 As Object, ByVal p7 As Object)
    Public Delegate Sub FunctionCall4(ByVal param As Object, ByVal p1 As Object, ByVal p2 As Object, ByVal p3 As Object, ByVal p4 As Object)
    ''' <summary>
    ''' Writes each edited grid row back, holding one connection that is reopened whenever a row's
    ''' command finds it closed.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Dim conn As New MySqlConnection(connection_module.connection)
        Try
            If conn.State = ConnectionState.Closed Then conn.Open()
            Dim cmd As New MySqlCommand
            cmd.Connection = conn
            Dim dataTable As New DataTable
            Dim cmdTwo As New MySqlCommand
            Dim adapter As MySqlDataAdapter
            Dim val1 As Object
            Dim val2 As Object
            Dim val3 As Object
            Dim val4 As Object
            Dim val5 As Object
            Dim sqlstring As String
            Me.Cursor = Cursors.WaitCursor
            For i = 0 To MetroGrid1.Rows.Count - 1
                ' Rows with neither a result nor an amount are skipped. A row with only one of
                ' them still writes every column, so the blank one is saved as it is.
                If String.IsNullOrWhiteSpace(MetroGrid1.Rows(i).Cells(1).Value) And String.IsNullOrWhiteSpace(MetroGrid1.Rows(i).Cells(3).Value) Then
                    'do nothing
                Else
                    val1 = MetroGrid1.Rows(i).Cells(0).Value
                    val2 = MetroGrid1.Rows(i).Cells(1).Value
                    val3 = MetroGrid1.Rows(i).Cells(2).Value
                    val4 = MetroGrid1.Rows(i).Cells(3).Value
                    val5 = MetroGrid1.Rows(i).Cells(4).Value
                    Using command As New MySql.Data.MySqlClient.MySqlCommand
                        With command

                            ' The two statements are keyed differently. The lab_request row is
                            ' keyed by visit and test name, while the testranges amount is keyed
                            ' by test name alone, so a changed price is what loadtable shows for
                            ' every visit.
                            .CommandText = "update lab_request set results = @results,comment=@note where visitid= @visitid and labtestname = @testname;" & "update testranges set amount=@amount where testname=@testname"


                            .Connection = conn
                            .CommandType = CommandType.Text

                            .Parameters.AddWithValue("@results", val2)
                            .Parameters.AddWithValue("@note", val5)
                            .Parameters.AddWithValue("@amount", val4)
                            .Parameters.AddWithValue("@visitid", TextBox1.Text)
                            .Parameters.AddWithValue("@testname", val1)



                        End With

                        ' A MySqlException here is shown and the loop moves on to the next row.
                        ' Any other exception leaves the loop and reaches RunWorkerCompleted
                        ' through e.Error.
                        Try
                            If conn.State = ConnectionState.Closed Then conn.Open()
                            command.ExecuteNonQuery()
                            ' The connection is closed after each row and reopened above for the
                            ' next one.
                            conn.Close()

                        Catch ex As MySqlException

                            MsgBox(ex.ToString)
                        Finally

                        End Try
                    End Using
                End If
            Next i


            cmd.Dispose()
            If conn.State = ConnectionState.Open Then conn.Close()
        Catch ex As MySqlException


            MsgBox(ex.ToString)
            Me.Cursor = Cursors.Default
        Finally
            Me.Cursor = Cursors.Default
            conn.Dispose()
        End Try


    End Sub

    ''' <summary>
    ''' Runs on the UI thread after DoWork ends, whether it finished normally or by an exception.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        MetroGrid1.Enabled = True
        ' Only exceptions that escaped DoWork arrive here. Row-level MySqlExceptions were already
        ' shown in DoWork and still end in Done.
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message)
        Else
            MsgBox("Done")
        End If

    End Sub
End Class
