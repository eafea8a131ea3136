' Filters the patient registry by payer in two cascading steps and shows one chosen patient's
' details on this lab screen. Choosing a payer type in ComboBox1 fills ComboBox2 with that type's
' distinct payer names from patient_reg. Choosing a payer name then lists each matching record in
' ListView2, with eleven columns per row. Clicking a row copies those columns into the detail text
' boxes, clears the previous patient's lists and checkboxes, and loads the patient's photo if its
' file exists. Each query opens its own connection from the shared connection string and shows a
' wait form until it finishes or fails.
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraSplashScreen
Partial Public Class lab_screen
    Inherits Syncfusion.WinForms.Controls.SfForm

    ''' <summary>
    ''' ComboBox2 is cleared only after the connection opens, so if opening fails, the catch branch
    ''' runs and the old payer names stay in the list.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Dim selectquery As String
        Dim cmd As New MySqlCommand
        Dim da As New MySqlDataAdapter
        Dim dt As New DataTable
        Dim cnn As New MySqlConnection
        cnn.ConnectionString = connection
        ' The wait form is shown before the Try, and each exit path closes it with
        ' CloseForm(False); any new exit path needs the same call or the wait form stays on
        ' screen.
        SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
        Try
            If cnn.State = ConnectionState.Closed Then
                cnn.Open()
            End If
            ComboBox2.Items.Clear()
            ' Distinct collapses repeats, so if ten patients share one payer name under this type,
            ' that name appears in ComboBox2 once. If no row matches, the loop below never runs
            ' and ComboBox2 stays empty.
            selectquery = "select distinct payeeinfo1 from patient_reg where payeetype = @payeetype"
            With cmd
                .CommandText = selectquery
                .Connection = cnn
                .Parameters.AddWithValue("@payeetype", ComboBox1.Text)
            End With
            da.SelectCommand = cmd
            da.Fill(dt)
            Dim foundrow As Integer
            foundrow = 1
            Dim i As Integer
            For i = 0 To dt.Rows.Count - 1
                ComboBox2.Items.Add(dt.Rows(i)("payeeinfo1"))
            Next
            ' No Using or Finally wraps the connection, so both the success branch and the catch
            ' branch close it themselves.
            If cnn.State = ConnectionState.Open Then
                cnn.Close()
            End If
            SplashScreenManager.CloseForm(False)
            Refresh()
        Catch ex As Exception
            If cnn.State = ConnectionState.Open Then
                cnn.Close()
            End If
            SplashScreenManager.CloseForm(False)
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Both filters come from the combo box texts, so ComboBox1 must still show the payer type that
    ''' produced ComboBox2's list. ListView2 is cleared before the Try, so a failed query leaves it
    ''' empty.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        Dim selectquery As String
        Dim cmd As New MySqlCommand
        Dim da As New MySqlDataAdapter
        Dim dt As New DataTable
        Dim cnn As New MySqlConnection
        cnn.ConnectionString = connection
        ListView2.Items.Clear()
        SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
        Try
            If cnn.State = ConnectionState.Closed Then
                cnn.Open()
            End If
            ' The column order here sets the subitem order built below, which ListView2_Click
            ' reads back by index. Namee is surname and othernames joined by a single space.
            selectquery = "select concat(surname,' ',othernames) as namee,payeeinfo2,reg_no,gender,tel,email,nearname,nearaddress,dateadded,age,imageloc from patient_reg where payeetype = @payeetype and payeeinfo1=@payeeinfo1"
            With cmd
                .CommandText = selectquery
                .Connection = cnn
                .Parameters.AddWithValue("@payeetype", ComboBox1.Text)
                .Parameters.AddWithValue("@payeeinfo1", ComboBox2.Text)
            End With
            da.SelectCommand = cmd
            da.Fill(dt)
            Dim foundrow As Integer
            foundrow = 1
            Dim i As Integer
            For i = 0 To dt.Rows.Count - 1
                Dim ff As New ListViewItem
                ' The item text is subitem 0 (namee). The ten SubItems.Add calls fill indexes 1 to
                ' 10 in the select's order: payeeinfo2, reg_no, gender, tel, email, nearname,
                ' nearaddress, dateadded, age, imageloc.
                ff = ListView2.Items.Add(dt.Rows(i)("namee"))
                ff.SubItems.Add(dt.Rows(i)("payeeinfo2"))
                ff.SubItems.Add(dt.Rows(i)("reg_no"))
                ff.SubItems.Add(dt.Rows(i)("gender"))
                ff.SubItems.Add(dt.Rows(i)("tel"))
                ff.SubItems.Add(dt.Rows(i)("email"))
                ff.SubItems.Add(dt.Rows(i)("nearname"))
                ff.SubItems.Add(dt.Rows(i)("nearaddress"))
                ff.SubItems.Add(dt.Rows(i)("dateadded"))
                ff.SubItems.Add(dt.Rows(i)("age"))
                ff.SubItems.Add(dt.Rows(i)("imageloc"))
            Next
            If cnn.State = ConnectionState.Open Then
                cnn.Close()
            End If
            SplashScreenManager.CloseForm(False)
            Refresh()
        Catch ex As Exception
            If cnn.State = ConnectionState.Open Then
                cnn.Close()
            End If
            SplashScreenManager.CloseForm(False)
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub LOGOUTToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LOGOUTToolStripMenuItem.Click
        Me.Close()
    End Sub

    ' The top menu goes to this screen's tabs as main_form's same-named items go to its own:
    ' Home the lab records, Clinicals the clinic requests, Radiology the test ranges, Visit History
    ' the payer history, User the user tab.
    Private Sub HomeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HomeToolStripMenuItem.Click
        MetroTabControl1.Visible = True
        MetroTabPage1.Parent = MetroTabControl1
        MetroTabControl1.SelectedTab = MetroTabPage1
    End Sub

    Private Sub ClinicalsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClinicalsToolStripMenuItem.Click
        MetroTabControl1.Visible = True
        MetroTabPage2.Parent = MetroTabControl1
        MetroTabControl1.SelectedTab = MetroTabPage2
    End Sub

    Private Sub RadiologyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RadiologyToolStripMenuItem.Click
        MetroTabControl1.Visible = True
        MetroTabPage3.Parent = MetroTabControl1
        MetroTabControl1.SelectedTab = MetroTabPage3
    End Sub

    Private Sub VisitHistoryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VisitHistoryToolStripMenuItem.Click
        MetroTabControl1.Visible = True
        MetroTabPage4.Parent = MetroTabControl1
        MetroTabControl1.SelectedTab = MetroTabPage4
    End Sub

    Private Sub UserToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UserToolStripMenuItem.Click
        MetroTabControl1.Visible = True
        MetroTabPage5.Parent = MetroTabControl1
        MetroTabControl1.SelectedTab = MetroTabPage5
    End Sub

    ''' <summary>
    ''' Six checkboxes and six result lists are reset first, so nothing from the previously viewed
    ''' patient remains beside the new one.
    ''' </summary>
    Private Sub ListView2_Click(sender As Object, e As EventArgs) Handles ListView2.Click
        CheckBox2.Checked = False
        CheckBox7.Checked = False
        CheckBox8.Checked = False
        CheckBox10.Checked = False
        CheckBox27.Checked = False
        CheckBox9.Checked = False
        ListView3.Items.Clear()
        ListView4.Items.Clear()
        ListView5.Items.Clear()
        ListView6.Items.Clear()
        ListView7.Items.Clear()
        ListView8.Items.Clear()

        ' The indexes follow the order built in ComboBox2_SelectedIndexChanged: 2 is reg_no, 0 is
        ' the name, 9 is age, 3 is gender, 8 is dateadded, 4 is tel, 5 is email, 6 is nearname and
        ' 7 is nearaddress.
        TextBox1.Text = ListView2.FocusedItem.SubItems(2).Text
        TextBox2.Text = ListView2.FocusedItem.SubItems(0).Text

        TextBox3.Text = ListView2.FocusedItem.SubItems(9).Text
        TextBox4.Text = ListView2.FocusedItem.SubItems(3).Text
        TextBox5.Text = ListView2.FocusedItem.SubItems(8).Text
        TextBox81.Text = ListView2.FocusedItem.SubItems(4).Text
        TextBox82.Text = ListView2.FocusedItem.SubItems(5).Text
        TextBox6.Text = ListView2.FocusedItem.SubItems(6).Text
        TextBox7.Text = ListView2.FocusedItem.SubItems(7).Text

        ' Subitem 10 is imageloc. When that file does not exist, PictureBox4 keeps whatever image
        ' it already showed.
        If System.IO.File.Exists(ListView2.FocusedItem.SubItems(10).Text) Then
            Dim ms As New IO.MemoryStream
            Dim bitmap1 As Image
            Dim bitmap As Image
            ' Image.FromFile keeps the file locked while the image lives. The image is therefore
            ' re-encoded into memory and copied into a new Bitmap, and the file-backed image and
            ' the stream are released, so the picture box holds a bitmap tied to neither.
            bitmap1 = Image.FromFile((ListView2.FocusedItem.SubItems(10).Text))
            bitmap1.Save(ms, bitmap1.RawFormat)
            Using streamImage As Image = Image.FromStream(ms)
                bitmap = New Bitmap(streamImage)
            End Using
            bitmap1.Dispose()
            ms.Close()
            PictureBox4.Image = bitmap
        End If
    End Sub
End Class
