' Records a patient's vital signs for one visit in the patient_vitals table through a MySQL
' connection. When the form is shown, it loads any vitals already saved for the visit in the
' public visitid field. The weight and height boxes keep a BMI box up to date. Saving counts
' existing rows for the visit in TextBox2 and then either updates that row or inserts a new one,
' which also sets the visit's status to 'awaiting consultation'. After a successful save it writes
' a log entry and closes the form, which triggers the main form's visit_details call.
Imports MySql.Data.MySqlClient
Public Class capture_vitals
    Dim cmd As MySqlCommand
    Dim dr As MySqlDataReader
    Dim mysqlconn As MySqlConnection

    ''' <summary>
    ''' Must be set before the form is shown, because the Shown handler reads it. The save keys on
    ''' TextBox2's text instead, so both must name the same visit.
    ''' </summary>
    Public visitid As String
    Private Sub capture_vitals_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' This runs on every close, including the Me.Close after a successful save, so each save
        ' is followed by this call.
        main_form.visit_details(1)
    End Sub
    Private Sub ITalk_Button_21_Click(sender As Object, e As EventArgs) Handles ITalk_Button_21.Click
        saveinfo()
    End Sub
    ''' <summary>
    ''' The read-only "Calculated BMI" box follows the weight (kg) and height (cm) boxes as they are
    ''' typed or loaded: BMI = kg / m², e.g. 70 kg and 175 cm give 22.9.
    ''' </summary>
    Private Sub NumericUpDown5_TextChanged(sender As Object, e As EventArgs) Handles NumericUpDown5.TextChanged, NumericUpDown6.TextChanged
        ' Val returns 0 for empty or non-numeric text, so a blank height clears the BMI box
        ' instead of dividing by zero.
        Dim metres As Double = Val(NumericUpDown6.Text) / 100
        If metres > 0 Then
            TextBox1.Text = Math.Round(Val(NumericUpDown5.Text) / (metres * metres), 1).ToString()
        Else
            TextBox1.Text = ""
        End If
    End Sub
    Sub saveinfo()
        Try
            Dim mysqlconn As New MySqlConnection
            mysqlconn = New MySqlConnection
            mysqlconn.ConnectionString = connection
            Dim cmdcheck As MySqlCommand
            Dim querycheck As String
            querycheck = "select count(*) as existt from patient_vitals where visitid = @visitid"
            Dim readercheck As MySqlDataReader
            Dim exist As Integer
            ' If the count query throws, the error is shown and the save stops.
            Try

                If mysqlconn.State = ConnectionState.Closed Then
                    mysqlconn.Open()
                End If
                cmdcheck = New MySqlCommand
                cmdcheck.Connection = mysqlconn


                ' The count is keyed on TextBox2's text, not on the visitid field used when
                ' loading.
                cmdcheck.Parameters.AddWithValue("@visitid", TextBox2.Text)

                cmdcheck.CommandText = querycheck
                ' CloseConnection makes dr.Close also close mysqlconn, which is why both save
                ' branches reopen it if it is closed.
                dr = cmdcheck.ExecuteReader(CommandBehavior.CloseConnection)
                If dr.Read Then
                    ' count(*) always returns one row, so exist is 0 when the visit has no vitals
                    ' and above 0 when it has some.
                    exist = dr("existt")
                End If

                dr.Close()

                cmdcheck.Dispose()
            Catch ex As Exception
                mysqlconn.Close()
                MsgBox(ex.ToString)
                Exit Sub
            End Try

            Dim mystring As String
            mystring = ""
            ' An existing row is overwritten in place. The update does not touch visit_details, so
            ' the visit status changes only on the first save.
            If exist > 0 Then


                Using con As New MySqlCommand
                    With con
                        .CommandText = "update patient_vitals set pulse=@pulse, temp=@temp, blood_sys=@blood_sys, blood_dia=@blood_dia, weight=@weight, height=@height, bmi=@bmi, dateadded=@dateadded, capturedby=@capturedby,pcname=@pcname where visitid=@visitid"
                        .Connection = mysqlconn
                        .CommandType = CommandType.Text
                        .Parameters.AddWithValue("@visitid", TextBox2.Text)
                        .Parameters.AddWithValue("@pulse", NumericUpDown1.Text)
                        .Parameters.AddWithValue("@temp", NumericUpDown4.Text)

                        .Parameters.AddWithValue("@blood_sys", NumericUpDown2.Text)

                        .Parameters.AddWithValue("@blood_dia", NumericUpDown3.Text)

                        ' Weight is passed as the control's Value, while the other vitals are
                        ' passed as their text.
                        .Parameters.AddWithValue("@weight", NumericUpDown5.Value)

                        .Parameters.AddWithValue("@height", NumericUpDown6.Text)

                        .Parameters.AddWithValue("@bmi", TextBox1.Text)

                        ' The date is stored as a text string in month/day/year form, for example
                        ' 03/07/2024.
                        .Parameters.AddWithValue("@dateadded", DateTime.Now.ToString("MM/dd/yyyy"))

                        .Parameters.AddWithValue("@capturedby", currentlyloggedIn)

                        .Parameters.AddWithValue("@pcname", System.Net.Dns.GetHostName())


                        Try
                            If mysqlconn.State = ConnectionState.Closed Then mysqlconn.Open()
                            ' If this throws a MySqlException, the message is shown and the form
                            ' stays open with its entries. Other exceptions pass through Finally
                            ' to the outer catch.
                            con.ExecuteNonQuery()
                            con.Dispose()
                            mysqlconn.Close()
                            inserttologs2(currentlyloggedIn, currentlyloggedInusername, everydatenow, "User Update the vitals captured for " + TextBox3.Text)

                            ' The form closes only after the update and the log call succeed.
                            Me.Close()
                        Catch ex As MySqlException
                            MsgBox(ex.ToString)
                        Finally
                            mysqlconn.Close()
                        End Try

                    End With

                End Using
            Else
                Using con As New MySqlCommand
                    With con
                        ' Two statements run in one command. The vitals row is inserted, then the
                        ' visit status moves to 'awaiting consultation', sharing the @visitid
                        ' parameter.
                        .CommandText = "insert into patient_vitals (visitid, pulse, temp, blood_sys, blood_dia, weight, Height, bmi, dateadded, capturedby,pcname) values (@visitid, @pulse, @temp, @blood_sys, @blood_dia, @weight, @Height, @bmi, @dateadded, @capturedby,@pcname);update visit_details set statuss='awaiting consultation' where visitid=@visitid"
                        .Connection = mysqlconn
                        .CommandType = CommandType.Text
                        .Parameters.AddWithValue("@visitid", TextBox2.Text)
                        .Parameters.AddWithValue("@pulse", NumericUpDown1.Text)
                        .Parameters.AddWithValue("@temp", NumericUpDown4.Text)

                        .Parameters.AddWithValue("@blood_sys", NumericUpDown2.Text)

                        .Parameters.AddWithValue("@blood_dia", NumericUpDown3.Text)

                        .Parameters.AddWithValue("@weight", NumericUpDown5.Value)

                        .Parameters.AddWithValue("@height", NumericUpDown6.Text)

                        .Parameters.AddWithValue("@bmi", TextBox1.Text)

                        .Parameters.AddWithValue("@dateadded", DateTime.Now.ToString("MM/dd/yyyy"))

                        .Parameters.AddWithValue("@capturedby", currentlyloggedIn)

                        .Parameters.AddWithValue("@pcname", System.Net.Dns.GetHostName)

                        Try
                            If mysqlconn.State = ConnectionState.Closed Then mysqlconn.Open()
                            con.ExecuteNonQuery()
                            con.Dispose()
                            mysqlconn.Close()
                            ' The log text names the visit by TextBox3's text.
                            inserttologs2(currentlyloggedIn, currentlyloggedInusername, everydatenow, "User captured vitals for " + TextBox3.Text)

                            Me.Close()
                        Catch ex As MySqlException
                            MsgBox(ex.ToString)
                        Finally
                            mysqlconn.Close()
                        End Try

                    End With

                End Using
            End If
        Catch ex As Exception
            ' This catches errors that escape the inner blocks, such as non-MySQL exceptions from
            ' the save or the log call.
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub capture_vitals_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            Dim mysqlconn As New MySqlConnection
            mysqlconn = New MySqlConnection
            mysqlconn.ConnectionString = connection
            ' Any error while loading is shown in a message; the form can still open blank or only
            ' partly filled.
            Try

                Dim cmd2query As String
                ' The query reads only the first matching row. If there is none, the controls keep
                ' their design-time values.
                cmd2query = "select pulse, temp, blood_sys, blood_dia, weight, Height, bmi, dateadded, capturedby from patient_vitals where visitid = @visitid"

                If mysqlconn.State = ConnectionState.Closed Then
                    mysqlconn.Open()
                End If
                Dim cmd As MySqlCommand
                cmd = New MySqlCommand
                cmd.Connection = mysqlconn
                cmd.Parameters.AddWithValue("@visitid", visitid)
                cmd.CommandText = cmd2query
                ' CloseConnection lets dr.Close release the connection without a separate Close
                ' call.
                dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)

                If dr.Read Then
                    Me.NumericUpDown1.Text = dr("pulse")
                    Me.NumericUpDown4.Text = dr("temp")
                    Me.NumericUpDown2.Text = dr("blood_sys")
                    Me.NumericUpDown3.Text = dr("blood_dia")
                    Me.NumericUpDown5.Value = dr("weight")
                    ' Setting the height text can rerun the BMI handler. Because bmi is loaded
                    ' after it, the stored value is what stays in the box.
                    Me.NumericUpDown6.Text = dr("height")
                    Me.TextBox1.Text = dr("bmi")
                End If

                dr.Close()
                cmd.Dispose()
            Catch ex As Exception
                mysqlconn.Close()
                MsgBox(ex.ToString)
            End Try
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
End Class
