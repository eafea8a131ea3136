' Builds the doctor's summary screen for the patient selected in MetroGrid3.
' showsummarydetails_patient fills the header from the grid row, then makes a single round trip of
' four queries and reads them in order: registration, vitals, history and examination, and
' allergies. It then turns the comma-separated physical checks into ListView3 items and calls
' loadvisitdays and loadtreatment. loadvisitdays lists the patient's ended visits in ListView1 and
' ListView2. Both methods share the form's connection string and the dr, mysqlconn, da and dt
' fields.
Imports MySql.Data.MySqlClient
Imports System.Web
Imports System.Data
Imports MetroFramework.Controls
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraEditors
Imports System.Runtime.InteropServices
Imports Microsoft.Reporting.WinForms

Partial Public Class main_form
    Inherits Syncfusion.WinForms.Controls.SfForm

    Sub showsummarydetails_patient(ByVal reg_no As String, ByVal visitid As String)
        ' Reads the selected row's cells by position, so MetroGrid3 must have at least six
        ' selected cells, as with full-row selection. This runs outside the Try, so a failure here
        ' reaches the caller. The screen is emptied first, so nothing of the patient shown before
        ' stays.
        cleardoctorscreen()
        Label34.Text = MetroGrid3.SelectedCells(5).Value
        Label24.Text = MetroGrid3.SelectedCells(3).Value
        Label18.Text = MetroGrid3.SelectedCells(4).Value
        Label23.Text = MetroGrid3.SelectedCells(2).Value
        ' The cell value is assigned straight to Image, so that column of MetroGrid3 must hold an
        ' Image object.
        PictureBox1.Image = MetroGrid3.SelectedCells(1).Value
        Dim sql As String
        Dim othercheck As String = ""
        ListView3.Items.Clear()
        SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
        Try
            ' preping previous visit details
            Dim mysqlconn As New MySqlConnection
            mysqlconn.ConnectionString = connection

            ' The four statements run as one batch, and the reader below walks the result sets in
            ' this order. If a statement is reordered or removed, the NextResult calls read the
            ' wrong columns. @reg_no feeds the first and fourth statements, and @visitid feeds the
            ' second and third.
            sql = "SELECT concat(gender,' ',age,' Year(s)') as genage,dob,nearname,payeetype,dateadded FROM patient_reg where reg_no = @reg_no;" _
   & "select pulse, temp, blood_sys, blood_dia, weight, Height, bmi, dateadded, capturedby from patient_vitals where visitid = @visitid;" _
   & "select concat(chiefcomplaint,' since ',chiefyears,' ',chiefperiod) as chiefcomplaint,chiefnote,historynote,examnote,smoking_history,otherphysicalcheck,concat(dateadded,' - ',addedby) as addedby from historyexam where visitid=@visitid;" _
   & "select allergy,reaction,severity,comment,dateadded from allergy where reg_no=@reg_no"
            If mysqlconn.State = ConnectionState.Closed Then
                mysqlconn.Open()
            End If
            Dim cmd As New MySqlCommand
            cmd.Connection = mysqlconn
            cmd.Parameters.AddWithValue("@reg_no", reg_no)
            cmd.Parameters.AddWithValue("@visitid", visitid)
            cmd.CommandText = sql
            ' CloseConnection ties the connection's lifetime to the reader. Closing dr, here or in
            ' Finally, also closes the local mysqlconn.
            dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
            ' Only the first row of each result set is used. If there is no row, these controls
            ' keep the empty state cleardoctorscreen gave them above.
            If dr.Read() Then
                Label19.Text = dr.Item("genage")
                Label20.Text = dr.Item("dob")
                Label21.Text = dr.Item("nearname")
                Label22.Text = dr.Item("payeetype")
                ' The name comes from the grid cell (index 3), while age, date of birth and
                ' registration date come from the database row.
                Label25.Text = MetroGrid3.SelectedCells(3).Value & "   " & dr.Item("genage") & "   " & "(" & dr.Item("dob") & ")" & " Registration Date: " & dr.Item("dateadded")
            End If
            ' Moves to the vitals result set. Only the first vitals row for the visit is shown.
            dr.NextResult()
            If dr.Read Then
                MetroLabel7.Text = dr.Item("pulse") & "/min"
                MetroLabel10.Text = dr.Item("temp") & "°C"
                MetroLabel8.Text = dr.Item("blood_sys") & "/" & dr.Item("blood_dia")
                MetroLabel11.Text = dr.Item("weight") & "kg"
                MetroLabel12.Text = dr.Item("height") & "cm"
                MetroLabel9.Text = dr.Item("bmi")

            End If
            dr.NextResult()
            If dr.Read Then
                ' ToString turns NULL history columns into empty text rather than DBNull.
                TextBox14.Text = dr.Item("chiefcomplaint").ToString
                TextBox1.Text = dr.Item("chiefnote").ToString
                TextBox2.Text = dr.Item("historynote").ToString
                TextBox3.Text = dr.Item("examnote").ToString
                TextBox4.Text = dr.Item("smoking_history").ToString
                TextBox5.Text = dr.Item("addedby").ToString
                othercheck = dr.Item("otherphysicalcheck").ToString

            End If
            dr.NextResult()
            With DataGridView1
                .Font = New Font("tahoma", 11)
                .GridColor = Color.Black
                .AutoResizeRows()
                .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            End With
            DataGridView1.Rows.Clear()

            Dim xx = 1
            ' Allergy rows with a NULL allergy are skipped and do not take a number. For example,
            ' rows A, NULL, B are numbered 1 and 2, so the numbering stays gapless.
            While dr.Read()
                If IsDBNull(dr.Item("allergy")) Then
                Else
                    Dim row As String() = New String() {CStr(xx),
                                                    dr.Item("allergy"),
                                                    dr.Item("reaction").ToString,
                                                    dr.Item("severity").ToString,
                                                    dr.Item("comment").ToString,
                                                    dr.Item("dateadded")}

                    DataGridView1.Rows.Add(row)
                    xx = xx + 1

                End If
            End While
            dr.Close()
            cmd.Dispose()
            mysqlconn.Close()
            ' Empty or whitespace-only physical checks add no ListView3 items.
            If String.IsNullOrWhiteSpace(othercheck) Then
            Else
                ' Splits on commas only, so surrounding spaces stay. For example, "pallor,
                ' jaundice" gives "pallor" and " jaundice", and "a,,b" gives an empty middle item.
                Dim words As String() = othercheck.Split(New Char() {","c})
                For Each word As String In words
                    Dim CONSU As ListViewItem
                    CONSU = ListView3.Items.Add(word)
                    CONSU.ImageIndex = 0
                Next
            End If

            ' The visit list and treatment load only after the reader is closed. loadvisitdays
            ' opens its own connection through the shared field.
            Call loadvisitdays(reg_no, visitid)
            Call loadtreatment(visitid)
            SplashScreenManager.CloseForm(False)
        Catch myerror As MySqlException
            SplashScreenManager.CloseForm(False)
            MsgBox(myerror.ToString)
        Finally
            If dr IsNot Nothing Then dr.Close()
            SplashScreenManager.CloseForm(False)
        End Try
    End Sub
    ''' <summary>
    ''' Fills ListView1 (calendar icons) and ListView2 (no icons) with the same rows. Each item's
    ''' text is the visit duration, subitem 1 is visitid and subitem 2 is reg_no.
    ''' </summary>
    Public Sub loadvisitdays(ByVal reg_no As String, ByVal visitid As String)
        Try
            Dim a As String
            ListView1.Items.Clear()
            ListView2.Items.Clear()
            Dim il As ImageList
            il = New ImageList()
            mysqlconn = New MySqlConnection
            mysqlconn.ConnectionString = connection
            il.ColorDepth = ColorDepth.Depth32Bit
            il.ImageSize = New Size(48, 48)
            il.Images.Add(My.Resources.calendar)
            ' The new image list is attached before the old one is disposed, so the ListView never
            ' points at a disposed list. Repeated calls also don't pile up lists.
            Dim oldil As ImageList = ListView1.SmallImageList
            ListView1.SmallImageList = il
            ListView1.LargeImageList = il
            If oldil IsNot Nothing Then oldil.Dispose()

            If mysqlconn.State = ConnectionState.Closed Then
                mysqlconn.Open()
            End If

            ' Only visits whose statuss is 'visit ended' are listed, so a visit still in progress
            ' does not appear.
            a = "Select concat(startvisit,' - ',endvisit) As visitduration,visitid,reg_no from visit_details where reg_no = @reg_no and statuss = 'visit ended'"
            If mysqlconn.State = ConnectionState.Closed Then
                mysqlconn.Open()
            End If
            Dim cmd As New MySqlCommand
            cmd.Connection = mysqlconn
            cmd.Parameters.AddWithValue("@reg_no", reg_no)
            cmd.CommandText = a
            ' da and dt are the form's shared fields, created here on first use.
            If da Is Nothing Then da = New MySqlDataAdapter
            If dt Is Nothing Then dt = New DataTable
            da.SelectCommand = cmd
            ' dt is shared across calls. Clearing it keeps rows from the previous patient out of
            ' this list.
            dt.Clear()
            da.Fill(dt)

            For Each row As DataRow In dt.Rows
                Dim lvi As New ListViewItem
                Dim litem As New ListViewItem
                lvi = ListView2.Items.Add(row("visitduration").ToString)

                lvi.SubItems.Add(row("visitid").ToString)
                lvi.SubItems.Add(row("reg_no").ToString)

                litem = ListView1.Items.Add(row("visitduration").ToString)
                litem.SubItems.Add(row("visitid").ToString)
                litem.SubItems.Add(row("reg_no").ToString)
                ' Index 0 is the single calendar image added above.
                litem.ImageIndex = 0

            Next
        Catch myerror As MySqlException
            MsgBox(myerror.ToString)
        End Try
        ' Runs after the Try ends, so the shared connection is also closed when a MySqlException
        ' has been shown.
        mysqlconn.Close()
    End Sub
End Class
