Imports MySql.Data.MySqlClient

''' <summary>
''' Results of one lab record (lab_screen fills the patient fields, TextBox1 the recordid,
''' DateTimePicker1 its datee and the title its clientid). One grid row per test of each
''' department the record asked for (lab_client.testcat, testranges types); Save writes the
''' rows with a result to the department's table, which lab_screen, printss and the accounts
''' read; Print shows the lab report (printss "page1"), which reads this form.
''' </summary>
Public Class test_results
    ''' <summary>
    ''' The department tables; a testranges type maps to one by lower case and "_" for spaces.
    ''' </summary>
    Dim departmenttables() As String = {"haematology", "clinical_pathology", "endocrinology", "histology", "immunology", "microbiology", "ultrasound"}
    ''' <summary>
    ''' A testranges type set by lab_screen's Update Test Results menu: only its tests are shown.
    ''' Blank shows every department the record asked for.
    ''' </summary>
    Public departmentonly As String = ""

    Function departmenttable(ByVal department As String) As String
        Dim table As String = department.Trim().ToLower().Replace(" ", "_")
        If departmenttables.Contains(table) Then Return table
        Return ""
    End Function

    Private Sub test_results_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        DataGridView1.Rows.Clear()
        Try
            Dim conn As New MySqlConnection(connection)
            conn.Open()
            Dim cmd As New MySqlCommand("select testcat from lab_client where recordid=@recordid", conn)
            cmd.Parameters.AddWithValue("@recordid", TextBox1.Text)
            Dim testcat As String = Convert.ToString(cmd.ExecuteScalar())
            If Not String.IsNullOrWhiteSpace(departmentonly) Then testcat = departmentonly
            For Each department As String In testcat.Split(","c)
                Dim table As String = departmenttable(department)
                If table = "" Then Continue For
                ' Every test of the department, with the result already saved for this record
                ' and date, if any.
                cmd = New MySqlCommand("select a.testname,a.ranges,a.amount,b.results from testranges a left join " & table & " b on b.testtaken=a.testname and b.recordid=@recordid and b.datee=@datee where a.type=@type order by a.id", conn)
                cmd.Parameters.AddWithValue("@recordid", TextBox1.Text)
                cmd.Parameters.AddWithValue("@datee", DateTimePicker1.Text)
                cmd.Parameters.AddWithValue("@type", department.Trim())
                Dim reader As MySqlDataReader = cmd.ExecuteReader()
                While reader.Read()
                    DataGridView1.Rows.Add(department.Trim(), reader("testname"), reader("ranges"), reader("results").ToString(), reader("amount"))
                End While
                reader.Close()
            Next
            conn.Close()
        Catch ex As MySqlException
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        DataGridView1.EndEdit()
        Try
            Dim conn As New MySqlConnection(connection)
            conn.Open()
            For Each row As DataGridViewRow In DataGridView1.Rows
                Dim table As String = departmenttable(row.Cells(0).Value)
                Dim results As String = Convert.ToString(row.Cells(3).Value)
                ' The test's previous result is replaced; a cleared result leaves no row.
                Dim sql As String = "delete from " & table & " where recordid=@recordid and datee=@datee and testtaken=@testtaken;"
                If results.Trim() <> "" Then
                    sql &= "insert into " & table & " (clientid,recordid,testtaken,results,amount,datee) values (@clientid,@recordid,@testtaken,@results,@amount,@datee)"
                End If
                Dim cmd As New MySqlCommand(sql, conn)
                ' The title holds the record's clientid ("name_reg_no"), as lab_screen sets it.
                cmd.Parameters.AddWithValue("@clientid", Me.Text)
                cmd.Parameters.AddWithValue("@recordid", TextBox1.Text)
                cmd.Parameters.AddWithValue("@testtaken", row.Cells(1).Value)
                cmd.Parameters.AddWithValue("@results", results)
                cmd.Parameters.AddWithValue("@amount", row.Cells(4).Value)
                cmd.Parameters.AddWithValue("@datee", DateTimePicker1.Text)
                cmd.ExecuteNonQuery()
            Next
            conn.Close()
            MsgBox("Results saved", MsgBoxStyle.Information, "")
        Catch ex As MySqlException
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        printss.Close()
        printss.whichtypee = "page1"
        printss.ShowDialog()
    End Sub
End Class
