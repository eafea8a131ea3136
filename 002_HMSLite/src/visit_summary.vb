Imports MySql.Data.MySqlClient

''' <summary>
''' Shows one visit (visitvist) of one patient (regreg), as registration, the nurses' station and
''' consultation stored it. The callers set both and the photo before ShowDialog.
''' </summary>
Public Class visit_summary
    Public regreg As String
    Public visitvist As String

    Private Sub visit_summary_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Try
            ' One table per statement, in this order: registration, visit, vitals, history and
            ' examination, diagnoses, treatment, lab requests.
            Dim sql As String = "select concat(surname,' ',othernames) as Name,reg_no as `Reg No.`,gender as Gender,age as Age,dob as `Date of Birth`,tel as Tel,homeaddress as Address,payeetype as `Payee Type`,payeeinfo1 as Payee,dateadded as `Registered On` from patient_reg where reg_no=@reg_no;" &
                "select visitid as `Visit ID`,startvisit as `Visit Started`,endvisit as `Visit Ended`,locationvisit as Location,statuss as Status from visit_details where visitid=@visitid;" &
                "select pulse as Pulse,temp as Temp,concat(blood_sys,'/',blood_dia) as `Blood Pressure`,weight as Weight,height as Height,bmi as BMI,concat(dateadded,' - ',capturedby) as `Captured` from patient_vitals where visitid=@visitid;" &
                "select concat(chiefcomplaint,' since ',chiefyears,' ',chiefperiod) as `Chief Complaint`,chiefnote as `Chief Note`,historynote as History,examnote as Examination,smoking_history as `Smoking History`,otherphysicalcheck as `Other Checks`,concat(dateadded,' - ',addedby) as `Added` from historyexam where visitid=@visitid;" &
                "select namee as Diagnosis,certainty as Certainty,orderstatus as `Order Status` from diagcon where visitid=@visitid and typee='Diagnosis';" &
                "select drugname as Drug,concat(dose,' ',unit,', ',route,' (',frequency,') for ',duration,' ',unit2) as Treatment,instructions as Instructions,additionalinstruct as `Additional Instructions` from treatment where visitid=@visitid;" &
                "select labtestname as Test,typee as Department,results as Results,comment as Comment from lab_request where visitid=@visitid"
            ' The connection is never opened here: the adapter's Fill opens it for the query and
            ' closes it again afterwards.
            Dim cmd As New MySqlCommand(sql, New MySqlConnection(connection))
            cmd.Parameters.AddWithValue("@reg_no", regreg)
            cmd.Parameters.AddWithValue("@visitid", visitvist)
            Dim ds As New DataSet
            Dim da As New MySqlDataAdapter(cmd)
            ' Fill puts each result set of the batch into its own table in statement order, so
            ' Tables(0) to Tables(6) below follow the order of the select statements.
            da.Fill(ds)
            ' Registration and visit details share one box; the SQL aliases become the labels, for
            ' example a line "Reg No.: " followed by the number.
            TextBox1.Text = rowstext(ds.Tables(0)) & rowstext(ds.Tables(1))
            TextBox2.Text = rowstext(ds.Tables(2))
            TextBox3.Text = rowstext(ds.Tables(3))
            ' Diagnoses, treatment and lab requests can have several rows per visit, so they go to
            ' grids, whose headers are the SQL aliases.
            DataGridView1.DataSource = ds.Tables(4)
            DataGridView2.DataSource = ds.Tables(5)
            DataGridView3.DataSource = ds.Tables(6)
        Catch ex As MySqlException
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' One "Column: value" line per column of each row.
    ''' </summary>
    Function rowstext(ByVal table As DataTable) As String
        Dim text As String = ""
        ' An empty table, such as a visit with no vitals captured, gives "" and leaves the box
        ' blank; with two rows the columns simply repeat, with no line between the rows.
        For Each row As DataRow In table.Rows
            For Each col As DataColumn In table.Columns
                ' A NULL column reads as DBNull, whose ToString is "", and MySQL's concat returns
                ' NULL if any part is NULL, so for example Blood Pressure shows blank when either
                ' reading is missing.
                text &= col.ColumnName & ": " & row(col).ToString() & vbCrLf
            Next
        Next
        Return text
    End Function
End Class
