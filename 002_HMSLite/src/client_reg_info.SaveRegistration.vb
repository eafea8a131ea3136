' Builds the patient registration form: it gathers demographic, contact, next-of-kin and payee
' details, validates the required fields and writes one patient_reg row per registration number.
' saveinfo counts existing rows for the number in MetroTextBox3 to decide between UPDATE and
' INSERT, then saves the photo in PictureBox1 as a PNG named after that number, writes an audit
' log entry, and either shows "Done" or goes on to generatevisitid when called with "startvisit".
' The savestatus field, set to 0 on Load, decides whether the start-visit button saves first or
' only creates a visit. Closing the form releases the camera objects and refreshes the main form.
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Drawing.Imaging
Imports Emgu.CV
Imports Emgu.Util

Partial Public Class client_reg_info
    Inherits Syncfusion.WinForms.Controls.SfForm


    ''' <summary>
    ''' Any exception from releasing the camera objects or detaching AppIdle is ignored, so the form
    ''' always closes and the main form refresh below still runs.
    ''' </summary>
    Private Sub client_reg_info_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            cam.Dispose()
            RemoveHandler Application.Idle, AddressOf AppIdle
            vidCapture.Dispose()
        Catch ex As Exception

        End Try
        ' The main form reloads its values only when its MetroTextBox1 holds text, so a patient
        ' already shown there picks up the saved changes.
        If String.IsNullOrWhiteSpace(My.Forms.main_form.MetroTextBox1.Text) = False Then
            My.Forms.main_form.loadallvalues(1)
        End If
    End Sub

    Private Sub client_reg_info_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.WindowState = FormWindowState.Maximized

        ' With savestatus at 0, SplitButton1 runs saveinfo before starting a visit; a nonzero
        ' value makes it start the visit without saving.
        savestatus = 0
        ' "OPD" is the only facility entry added here, and it fills the first required field that
        ' the save buttons check.
        MetroComboBox1.Items.Add("OPD")

    End Sub


    ''' <summary>
    ''' The split button's caption shows the last item chosen from its drop-down.
    ''' </summary>
    Private Sub splitButton1_DropDowItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles SplitButton1.DropDowItemClicked
        SplitButton1.Text = e.ClickedItem.Text
    End Sub
    Private Sub splitButton2_DropDowItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles SplitButton2.DropDowItemClicked
        SplitButton2.Text = e.ClickedItem.Text
    End Sub

    Private Sub client_reg_info_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' The window title picks the mode: "New Patient" sets self-pay defaults, selects the first
        ' gender and generates a new ID, while any other title shows SplitButton2 and loads the
        ' existing patient through getothervalues.
        If Me.Text = "New Patient" Then
            RadioButton1.Checked = True
            MetroTextBox11.Text = "SELF PAY"
            MetroTextBox12.Text = "SELF PAY"
            MetroTextBox13.Text = "SELF PAY"
            MetroComboBox2.SelectedIndex = 0
            generateid()
        Else
            SplitButton2.Visible = True
            getothervalues()
        End If
        'fill in textbox with suggestions

        Dim col = New AutoCompleteStringCollection
        ' District names come from regiondisttable with duplicates removed, so each district
        ' appears once both in the list and in the suggestions.
        Dim fill = (From row In regiondisttable Select district = row("district").ToString()).Distinct()
        For Each item In fill
            ComboBox1.Items.Add(item)
            col.Add(item)
        Next
        ' Suggestions come only from the districts gathered above; other text can still be typed.
        ComboBox1.AutoCompleteSource = AutoCompleteSource.CustomSource
        ComboBox1.AutoCompleteCustomSource = col
        ComboBox1.AutoCompleteMode = AutoCompleteMode.Suggest

        ' The camera list is filled only after the form is visible.
        cameralistpopulation()
    End Sub


    ''' <summary>
    ''' This handler runs on every checked state change of the three payee radio buttons, including
    ''' when one is unchecked, and sender.name is resolved by late binding.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged, RadioButton2.CheckedChanged, RadioButton1.CheckedChanged
        Dim objname As String = sender.name
        ' The three payee boxes are cleared on every change, so switching away from self-pay
        ' removes "SELF PAY" and leaves the boxes empty.
        MetroTextBox11.Text = ""
        MetroTextBox12.Text = ""
        MetroTextBox13.Text = ""
        Select Case objname
            Case "RadioButton1"
                MetroTextBox11.Text = "SELF PAY"
                MetroTextBox12.Text = "SELF PAY"
                MetroTextBox13.Text = "SELF PAY"
            Case "RadioButton2"
                ' Company and insurance modes set only watermarks, so the boxes stay empty and
                ' show hints until the user types.
                MetroTextBox11.WaterMark = "Enter Company Name"
                MetroTextBox12.WaterMark = "Employee No."
                MetroTextBox13.WaterMark = "Enter Location"
            Case "RadioButton3"
                MetroTextBox11.WaterMark = "Name of Insurance Scheme"
                MetroTextBox12.WaterMark = "Health Insurance No."
                MetroTextBox13.WaterMark = "Health Insurance ID No."
        End Select
    End Sub


    Private Sub SplitButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SplitButton1.Click
        ' Or evaluates every test, and an age of 0 counts as missing; facility, surname, other
        ' names, gender, registration number and a nonzero age are all required before anything is
        ' saved.
        If String.IsNullOrWhiteSpace(MetroComboBox1.Text) Or String.IsNullOrWhiteSpace(MetroTextBox1.Text) Or String.IsNullOrWhiteSpace(MetroTextBox2.Text) Or String.IsNullOrWhiteSpace(MetroComboBox2.Text) Or String.IsNullOrWhiteSpace(MetroTextBox3.Text) Or NumericUpDown1.Value = 0 Then
            MsgBox("Please fill in all required boxes", vbExclamation, "")
        Else
            ' Passing "startvisit" makes saveinfo call generatevisitid only after the patient row
            ' and photo are saved.
            If savestatus = 0 Then
                saveinfo("startvisit")
            Else
                generatevisitid()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same required-field check as the start-visit button, but the empty argument makes saveinfo
    ''' end with "Done" and no visit.
    ''' </summary>
    Private Sub ITalk_Button_11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ITalk_Button_11.Click
        If String.IsNullOrWhiteSpace(MetroComboBox1.Text) Or String.IsNullOrWhiteSpace(MetroTextBox1.Text) Or String.IsNullOrWhiteSpace(MetroTextBox2.Text) Or String.IsNullOrWhiteSpace(MetroComboBox2.Text) Or String.IsNullOrWhiteSpace(MetroTextBox3.Text) Or NumericUpDown1.Value = 0 Then
            MsgBox("Please fill in all required boxes", vbExclamation, "")
        Else
            saveinfo("")
        End If
    End Sub


    Public Sub saveinfo(ByVal startvisitstatus As String)
        ' The photo folder is created when missing, because PictureBox1.Image.Save later writes
        ' into it.
        If Not System.IO.Directory.Exists(connection_module.serverpiclocation) Then
            System.IO.Directory.CreateDirectory(connection_module.serverpiclocation)

        Else

        End If
        Try
            Dim conn As New MySqlConnection()

            conn = New MySqlConnection
            conn.ConnectionString = connection
            ' If the count query fails, the error is shown and the save stops.
            Dim existt As Integer
            ' The count of rows with this reg_no chooses the path: above 0 runs the UPDATE branch,
            ' 0 runs the INSERT branch.
            Try
                Dim query3 As String = "select count(*) as existt from patient_reg where reg_no = @reg_no"
                ' State 0 is ConnectionState.Closed, so the connection is opened only when not
                ' already open.
                If conn.State = 0 Then
                    conn.Open()
                End If
                Dim cmd As New MySqlCommand()
                cmd.Connection = conn
                cmd.Parameters.AddWithValue("@reg_no", MetroTextBox3.Text)
                cmd.CommandText = query3
                ' CommandBehavior.CloseConnection makes dr.Close also close conn, which is why
                ' each write branch checks the state and reopens it.
                dr = cmd.ExecuteReader(CommandBehavior.CloseConnection)
                If dr.Read Then
                    ' existt stays 0 when no row is read, which leads to the INSERT branch.
                    existt = dr("existt")
                End If
                dr.Close()

                cmd.Dispose()
            Catch ex As Exception
                conn.Close()
                MsgBox(ex.ToString)
                Exit Sub
            End Try

            Dim radiovalue As String = ""
            ' radiovalue takes the text of the checked payee button and stays "" when none is
            ' checked.
            If existt > 0 Then ' then we do an update, the key is autoincrement so just leave it for now.
                If RadioButton1.Checked = True Then
                    radiovalue = RadioButton1.Text
                ElseIf RadioButton2.Checked = True Then
                    radiovalue = RadioButton2.Text
                ElseIf RadioButton3.Checked = True Then
                    radiovalue = RadioButton3.Text
                End If

                Using command As New MySqlCommand
                    With command
                        ' Every column except reg_no is overwritten from the form, and the row is
                        ' matched on reg_no.
                        .CommandText = "update patient_reg set h_fac_no=@h_fac_no,surname=@surname,othernames=@othernames,gender=@gender,age=@age,dob=@dob,postaddress=@postaddress,homeaddress=@homeaddress,tel=@tel,email=@email,district=@district,subdistrict=@subdistrict,occupation=@occupation,mstatus=@mstatus,religion=@religion,otherinfo=@otherinfo,nearname=@nearname,nearaddress=@nearaddress,payeeinfo1=@payeeinfo1,payeeinfo2=@payeeinfo2,payeeinfo3=@payeeinfo3,imageloc=@imageloc,dateupdated=@dateupdated,updatedby=@updatedby,pcname=@pcname,payeetype=@payeetype,barcode=@barcode where reg_no =@reg_no"
                        .Connection = conn
                        .CommandType = CommandType.Text
                        .Parameters.AddWithValue("@reg_no", MetroTextBox3.Text)
                        .Parameters.AddWithValue("@h_fac_no", MetroComboBox1.Text)
                        .Parameters.AddWithValue("@surname", MetroTextBox1.Text)
                        .Parameters.AddWithValue("@othernames", MetroTextBox2.Text)
                        .Parameters.AddWithValue("@gender", MetroComboBox2.Text)
                        .Parameters.AddWithValue("@age", NumericUpDown1.Value())
                        ' dob is sent as the DateTimePicker's displayed text, so it follows the
                        ' control's format.
                        .Parameters.AddWithValue("@dob", DateTimePicker1.Text)
                        .Parameters.AddWithValue("@postaddress", MetroTextBox4.Text)
                        .Parameters.AddWithValue("@homeaddress", MetroTextBox5.Text)
                        .Parameters.AddWithValue("@tel", MetroTextBox6.Text)
                        .Parameters.AddWithValue("@email", MetroTextBox7.Text)
                        .Parameters.AddWithValue("@district", ComboBox1.Text)
                        .Parameters.AddWithValue("@subdistrict", ComboBox2.Text)
                        .Parameters.AddWithValue("@occupation", ComboBox3.Text)
                        .Parameters.AddWithValue("@mstatus", ComboBox5.Text)
                        .Parameters.AddWithValue("@religion", ComboBox4.Text)
                        .Parameters.AddWithValue("@otherinfo", MetroTextBox8.Text)
                        .Parameters.AddWithValue("@nearname", MetroTextBox9.Text)
                        .Parameters.AddWithValue("@nearaddress", MetroTextBox10.Text)
                        .Parameters.AddWithValue("@payeeinfo1", MetroTextBox11.Text)
                        .Parameters.AddWithValue("@payeeinfo2", MetroTextBox12.Text)
                        .Parameters.AddWithValue("@payeeinfo3", MetroTextBox13.Text)

                        ' The path is plain concatenation, so serverpiclocation must end with a
                        ' folder separator; for registration number P001 the stored path is
                        ' serverpiclocation followed by "P001.png".
                        .Parameters.AddWithValue("@imageloc", connection_module.serverpiclocation + MetroTextBox3.Text + ".png")
                        ' The date is stored as month/day/year text, the same pattern used for
                        ' dateadded in the INSERT branch.
                        .Parameters.AddWithValue("@dateupdated", DateTime.Now.ToString("MM/dd/yyyy"))
                        .Parameters.AddWithValue("@updatedby", connection_module.currentlyloggedIn)
                        .Parameters.AddWithValue("@pcname", System.Net.Dns.GetHostName())
                        .Parameters.AddWithValue("@payeetype", radiovalue)
                        .Parameters.AddWithValue("@barcode", barcodetext)

                    End With
                    Try
                        If conn.State = 0 Then
                            conn.Open()
                        End If
                        ' The row is written and the connection closed before the photo is saved,
                        ' so a failed image save still leaves the updated row.
                        command.ExecuteNonQuery()
                        command.Dispose()

                        conn.Close()

                        ' The PNG overwrites any earlier photo for this registration number and is
                        ' written to the same path stored in imageloc.
                        PictureBox1.Image.Save(connection_module.serverpiclocation + MetroTextBox3.Text + ".png", ImageFormat.Png)
                        connection_module.inserttologs2(connection_module.currentlyloggedIn, connection_module.currentlyloggedInusername, connection_module.everydatenow, "Updated details for patient with ID :" + MetroTextBox3.Text)

                        If startvisitstatus = "startvisit" Then
                            generatevisitid()

                        Else
                            MsgBox("Done")

                            SplitButton2.Visible = True
                        End If
                    Catch ex As MySqlException
                        MsgBox(ex.ToString)
                    End Try
                End Using

            Else
                ' Same payee choice as the UPDATE branch, so both paths store the same payeetype
                ' for the same selection.
                If RadioButton1.Checked = True Then
                    radiovalue = RadioButton1.Text
                ElseIf RadioButton2.Checked = True Then
                    radiovalue = RadioButton2.Text
                ElseIf RadioButton3.Checked = True Then
                    radiovalue = RadioButton3.Text
                End If

                Using command As New MySqlCommand
                    With command
                        ' The INSERT fills dateadded and addedby where the UPDATE fills
                        ' dateupdated and updatedby, so the creation fields are set only once.
                        .CommandText = "insert into patient_reg (h_fac_no,reg_no,surname,othernames,gender,age,dob,postaddress,homeaddress,tel,email,district,subdistrict,occupation,mstatus,religion,otherinfo,nearname,nearaddress,payeeinfo1,payeeinfo2,payeeinfo3,imageloc,dateadded,addedby,pcname,payeetype,barcode) values (@h_fac_no,@reg_no,@surname,@othernames,@gender,@age,@dob,@postaddress,@homeaddress,@tel,@email,@district,@subdistrict,@occupation,@mstatus,@religion,@otherinfo,@nearname,@nearaddress,@payeeinfo1,@payeeinfo2,@payeeinfo3,@imageloc,@dateadded,@addedby,@pcname,@payeetype,@barcode)"
                        .Connection = conn
                        .CommandType = CommandType.Text
                        .Parameters.AddWithValue("@h_fac_no", MetroComboBox1.Text)
                        .Parameters.AddWithValue("@reg_no", MetroTextBox3.Text)
                        .Parameters.AddWithValue("@surname", MetroTextBox1.Text)
                        .Parameters.AddWithValue("@othernames", MetroTextBox2.Text)
                        .Parameters.AddWithValue("@gender", MetroComboBox2.Text)
                        .Parameters.AddWithValue("@age", NumericUpDown1.Value())
                        .Parameters.AddWithValue("@dob", DateTimePicker1.Text)
                        .Parameters.AddWithValue("@postaddress", MetroTextBox4.Text)
                        .Parameters.AddWithValue("@homeaddress", MetroTextBox5.Text)
                        .Parameters.AddWithValue("@tel", MetroTextBox6.Text)
                        .Parameters.AddWithValue("@email", MetroTextBox7.Text)
                        .Parameters.AddWithValue("@district", ComboBox1.Text)
                        .Parameters.AddWithValue("@subdistrict", ComboBox2.Text)
                        .Parameters.AddWithValue("@occupation", ComboBox3.Text)
                        .Parameters.AddWithValue("@mstatus", ComboBox5.Text)
                        .Parameters.AddWithValue("@religion", ComboBox4.Text)
                        .Parameters.AddWithValue("@otherinfo", MetroTextBox8.Text)
                        .Parameters.AddWithValue("@nearname", MetroTextBox9.Text)
                        .Parameters.AddWithValue("@nearaddress", MetroTextBox10.Text)
                        .Parameters.AddWithValue("@payeeinfo1", MetroTextBox11.Text)
                        .Parameters.AddWithValue("@payeeinfo2", MetroTextBox12.Text)
                        .Parameters.AddWithValue("@payeeinfo3", MetroTextBox13.Text)

                        .Parameters.AddWithValue("@imageloc", connection_module.serverpiclocation + MetroTextBox3.Text + ".png")
                        .Parameters.AddWithValue("@dateadded", DateTime.Now.ToString("MM/dd/yyyy"))
                        .Parameters.AddWithValue("@addedby", connection_module.currentlyloggedIn)
                        .Parameters.AddWithValue("@pcname", System.Net.Dns.GetHostName())
                        .Parameters.AddWithValue("@payeetype", radiovalue)
                        .Parameters.AddWithValue("@barcode", barcodetext)
                    End With
                    Try
                        If conn.State = 0 Then
                            conn.Open()
                        End If
                        ' As in the UPDATE branch, the row exists before the photo is written.
                        command.ExecuteNonQuery()
                        command.Dispose()
                        conn.Close()


                        'this one handles the image saving to the folder
                        PictureBox1.Image.Save(connection_module.serverpiclocation + MetroTextBox3.Text + ".png", ImageFormat.Png)

                        connection_module.inserttologs2(connection_module.currentlyloggedIn, connection_module.currentlyloggedInusername, connection_module.everydatenow, "Registered a new patient with ID :" + MetroTextBox3.Text)
                        ' reg_date_date is set only for a new registration, and an update leaves
                        ' it unchanged.
                        reg_date_date = DateTime.Now.ToString("MM/dd/yyyy")
                        ' With "startvisit" the visit ID is generated now, and otherwise
                        ' SplitButton2 is shown.
                        If startvisitstatus = "startvisit" Then
                            generatevisitid()

                        Else
                            MsgBox("Done")

                            SplitButton2.Visible = True
                        End If
                    Catch ex As MySqlException
                        MsgBox(ex.ToString)
                    End Try
                End Using
            End If

        Catch ex As Exception
            ' Any failure not caught above is shown in full, and nothing after the failing step
            ' runs.
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Image.FromFile keeps the chosen file open while the image is in use, and a cancelled dialog
    ''' leaves the current picture.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim uploadimage As New OpenFileDialog()
        If uploadimage.ShowDialog = Windows.Forms.DialogResult.OK Then
            PictureBox1.Image = System.Drawing.Image.FromFile(uploadimage.FileName)
        End If
    End Sub

    ''' <summary>
    ''' Putting back the default resource image means saveinfo still has an image to save as the
    ''' patient photo.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        PictureBox1.Image = My.Resources.no_image

    End Sub

End Class
