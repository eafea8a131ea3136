' Runs a consultation screen for one visit. Test buttons for each lab category are built from the
' tables of testranges, and allergies are kept both in ListView11 and in a MySQL allergy table.
' Load sets up autocomplete on ComboBox18 and ComboBox19, and Shown then builds the test buttons,
' calls loadvitals and applies the drug defaults, so the buttons exist only once the form has
' first been displayed. Each test button's handler lists its test in that category's ListView and
' passes the choice to savelabtest, with 0 for selected and 1 for cleared. Database work reads the
' shared connection string, visitid, reg_no, currentlyloggedIn and the dr reader field, and
' closing the form reloads main_form's patient list.
Imports System.Data.OleDb
Imports System.Net
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Partial Public Class consultation
    Inherits Syncfusion.WinForms.Controls.SfForm

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class bind to these controls' events.
    ''' </summary>
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents ITalk_Button_213 As HMS_Lite.iTalk.iTalk_Button_2
    Friend WithEvents RadioButton13 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton14 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton15 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton16 As System.Windows.Forms.RadioButton
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox

    ''' <summary>
    ''' Runs on every close, however the form is closed, so main_form's patient list is reloaded and
    ''' MetroGrid3 redrawn after each consultation.
    ''' </summary>
    Private Sub consultation_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        main_form.loaddoctors_patient()
        main_form.MetroGrid3.Refresh()


    End Sub
    ''' <summary>
    ''' Copies the items already in ComboBox18 and ComboBox19 into autocomplete lists, so typing
    ''' suggests only those entries. For Each Item As String throws an InvalidCastException if any
    ''' item is not a String. Suggest mode shows a dropdown of matches without filling in the text.
    ''' </summary>
    Private Sub consultation_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        Dim ComponentList As AutoCompleteStringCollection = New AutoCompleteStringCollection()
        Dim ComponentList2 As AutoCompleteStringCollection = New AutoCompleteStringCollection()
        For Each Item As String In ComboBox18.Items
            ComponentList.Add(Item)
        Next Item
        For Each Item As String In ComboBox19.Items
            ComponentList2.Add(Item)
        Next Item
        ComboBox18.AutoCompleteSource = AutoCompleteSource.CustomSource
        ComboBox18.AutoCompleteCustomSource = ComponentList
        ComboBox18.AutoCompleteMode = AutoCompleteMode.Suggest
        ComboBox19.AutoCompleteSource = AutoCompleteSource.CustomSource
        ComboBox19.AutoCompleteCustomSource = ComponentList2
        ComboBox19.AutoCompleteMode = AutoCompleteMode.Suggest
        RadioButton15.Checked = True

    End Sub
    ''' <summary>
    ''' Resets the drug entry fields to fixed starting choices. Each SelectedIndex must be below
    ''' that box's item count (ComboBox15 needs at least seven items for index 6), and 1 must lie
    ''' between each NumericUpDown's Minimum and Maximum, or the setter throws.
    ''' </summary>
    Public Sub drugdefaults()
        NumericUpDown8.Value = 1
        NumericUpDown9.Value = 1
        ComboBox11.SelectedIndex = 1
        ComboBox12.SelectedIndex = 2
        ComboBox13.SelectedIndex = 2
        ComboBox14.SelectedIndex = 1
        ComboBox15.SelectedIndex = 6
    End Sub
    ''' <summary>
    ''' Runs after Load, when the form is first displayed. generatebuttons runs here, so testranges
    ''' must already hold its category tables by then.
    ''' </summary>
    Private Sub consultation_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        populatecheckboxes()
        loadvitals()
        drugdefaults()
    End Sub
    Public Sub populatecheckboxes()
        'label test panel---- checkboxes
        generatebuttons()
    End Sub
    ''' <summary>
    ''' Attached to each Haematology button by generatebuttons. On check it turns the button green,
    ''' appends the test name to ListView1 with image 0 and calls savelabtest with flag 0. On
    ''' uncheck it restores WhiteSmoke and calls savelabtest with flag 1 and the same ListView, but
    ''' does not remove the list item itself. If the sender is not a CheckBox, TryCast gives Nothing
    ''' and test.Checked throws.
    ''' </summary>
    Private Sub haematologyCheckBox_Checked(sender As Object, e As EventArgs)

        Dim test As CheckBox = TryCast(sender, CheckBox)
        If test.Checked Then
            test.BackColor = Color.PaleGreen
            Me.ListView1.Items.Add(test.Text)
            Me.ListView1.Items(ListView1.Items.Count - 1).ImageIndex = 0
            ' Shades every third row Azure, counted from the new item's index. The first item
            ' (index 0) and the fourth (index 3, since 3 Mod 3 = 0) are shaded, while indexes 1
            ' and 2 are not. The pattern follows list positions, not particular tests.
            If ((ListView1.Items.Count - 1) Mod 3) = 0 Then
                Me.ListView1.Items(ListView1.Items.Count - 1).BackColor = Color.Azure
            End If
            ' The test name is passed twice, together with the category's ListView and ComboBox3,
            ' in the same call shape every category handler uses.
            savelabtest(test.Text, "Haematology", 0, ListView1, test.Text, ComboBox3)
        ElseIf test.Checked = False Then
            savelabtest(test.Text, "Haematology", 1, ListView1, test.Text, ComboBox3)
            test.BackColor = Color.WhiteSmoke
            Return
        End If
    End Sub
    ''' <summary>
    ''' Same flow as the Haematology handler, for the buttons built from the "Clinical Pathology"
    ''' table. It lists tests in ListView3 and passes "Chemical Pathology" as the category.
    ''' </summary>
    Private Sub ClinicalCheckBox_Checked(ByVal sender As Object, e As EventArgs)
        Dim test As CheckBox = TryCast(sender, CheckBox)

        If test.Checked Then
            test.BackColor = Color.PaleGreen
            Me.ListView3.Items.Add(test.Text)
            Me.ListView3.Items(ListView3.Items.Count - 1).ImageIndex = 0
            If ((ListView3.Items.Count - 1) Mod 3) = 0 Then
                Me.ListView3.Items(ListView3.Items.Count - 1).BackColor = Color.Azure
            End If
            savelabtest(test.Text, "Chemical Pathology", 0, ListView3, test.Text, ComboBox3)
        ElseIf test.Checked = False Then
            test.BackColor = Color.WhiteSmoke
            savelabtest(test.Text, "Chemical Pathology", 1, ListView3, test.Text, ComboBox3)
        End If


    End Sub
    ''' <summary>
    ''' Same flow for the Immunology buttons in FlowLayoutPanel2, listing into ListView2.
    ''' </summary>
    Private Sub ImmunologyCheckBox_Checked(ByVal sender As Object, e As EventArgs)
        Dim test As CheckBox = TryCast(sender, CheckBox)
        If test.Checked Then
            test.BackColor = Color.PaleGreen
            Me.ListView2.Items.Add(test.Text)
            Me.ListView2.Items(ListView2.Items.Count - 1).ImageIndex = 0
            If ((ListView2.Items.Count - 1) Mod 3) = 0 Then
                Me.ListView2.Items(ListView2.Items.Count - 1).BackColor = Color.Azure
            End If
            savelabtest(test.Text, "Immunology", 0, ListView2, test.Text, ComboBox3)
        ElseIf test.Checked = False Then
            test.BackColor = Color.WhiteSmoke
            savelabtest(test.Text, "Immunology", 1, ListView2, test.Text, ComboBox3)

        End If

    End Sub
    ''' <summary>
    ''' Same flow for the Endocrinology buttons in FlowLayoutPanel4, listing into ListView4.
    ''' </summary>
    Private Sub EndocrinologyCheckBox_Checked(ByVal sender As Object, e As EventArgs)
        Dim test As CheckBox = TryCast(sender, CheckBox)
        If test.Checked Then
            test.BackColor = Color.PaleGreen
            Me.ListView4.Items.Add(test.Text)
            Me.ListView4.Items(ListView4.Items.Count - 1).ImageIndex = 0
            If ((ListView4.Items.Count - 1) Mod 3) = 0 Then
                Me.ListView4.Items(ListView4.Items.Count - 1).BackColor = Color.Azure
            End If
            savelabtest(test.Text, "Endocrinology", 0, ListView4, test.Text, ComboBox3)
        ElseIf test.Checked = False Then
            test.BackColor = Color.WhiteSmoke
            savelabtest(test.Text, "Endocrinology", 1, ListView4, test.Text, ComboBox3)
        End If
    End Sub
    ''' <summary>
    ''' Same flow for the Histology buttons in FlowLayoutPanel5, listing into ListView5.
    ''' </summary>
    Private Sub HistologyCheckBox_Checked(ByVal sender As Object, e As EventArgs)
        Dim test As CheckBox = TryCast(sender, CheckBox)
        If test.Checked Then
            test.BackColor = Color.PaleGreen
            Me.ListView5.Items.Add(test.Text)
            Me.ListView5.Items(ListView5.Items.Count - 1).ImageIndex = 0
            If ((ListView5.Items.Count - 1) Mod 3) = 0 Then
                Me.ListView5.Items(ListView5.Items.Count - 1).BackColor = Color.Azure
            End If
            savelabtest(test.Text, "Histology", 0, ListView5, test.Text, ComboBox3)
        ElseIf test.Checked = False Then
            test.BackColor = Color.WhiteSmoke
            savelabtest(test.Text, "Histology", 1, ListView5, test.Text, ComboBox3)
        End If
    End Sub
    ''' <summary>
    ''' Same flow for the Microbiology buttons in FlowLayoutPanel6, listing into ListView6.
    ''' </summary>
    Private Sub microbiologyCheckBox_Checked(ByVal sender As Object, e As EventArgs)
        Dim test As CheckBox = TryCast(sender, CheckBox)
        If test.Checked Then
            test.BackColor = Color.PaleGreen
            Me.ListView6.Items.Add(test.Text)
            Me.ListView6.Items(ListView6.Items.Count - 1).ImageIndex = 0
            If ((ListView6.Items.Count - 1) Mod 3) = 0 Then
                Me.ListView6.Items(ListView6.Items.Count - 1).BackColor = Color.Azure
            End If
            savelabtest(test.Text, "Microbiology", 0, ListView6, test.Text, ComboBox3)
        ElseIf test.Checked = False Then
            test.BackColor = Color.WhiteSmoke
            savelabtest(test.Text, "Microbiology", 1, ListView6, test.Text, ComboBox3)
        End If
    End Sub
    ''' <summary>
    ''' Same flow for the Ultrasound buttons in FlowLayoutPanel7, listing into ListView7.
    ''' </summary>
    Private Sub ultrasoundCheckBox_Checked(ByVal sender As Object, e As EventArgs)
        Dim test As CheckBox = TryCast(sender, CheckBox)
        If test.Checked Then
            test.BackColor = Color.PaleGreen
            Me.ListView7.Items.Add(test.Text)
            Me.ListView7.Items(ListView7.Items.Count - 1).ImageIndex = 0
            If ((ListView7.Items.Count - 1) Mod 3) = 0 Then
                Me.ListView7.Items(ListView7.Items.Count - 1).BackColor = Color.Azure
            End If
            savelabtest(test.Text, "Ultrasound", 0, ListView7, test.Text, ComboBox3)
        ElseIf test.Checked = False Then
            test.BackColor = Color.WhiteSmoke
            savelabtest(test.Text, "Ultrasound", 1, ListView7, test.Text, ComboBox3)
        End If
    End Sub
    ''' <summary>
    ''' Builds one toggle button per row of seven testranges tables, in a fixed order, into
    ''' FlowLayoutPanel1 to FlowLayoutPanel7, and wires each button to its category handler. The
    ''' row's testname column becomes the button text, which is the value the handlers list and
    ''' save. Nothing clears the panels first, so a second call adds a second set of buttons. A
    ''' table name that is absent makes Tables(name) return Nothing, and .Rows then throws.
    ''' </summary>
    Public Sub generatebuttons()


        For Each test As DataRow In testranges.Tables("Haematology").Rows


            Dim cb As CheckBox = New CheckBox()
            ' With AutoSize off, each button keeps a fixed 162 by 50 size, so the FlowLayoutPanel
            ' lays them out in even rows.
            cb.AutoSize = False
            cb.Width = 162
            cb.Height = 50

            cb.Text = test.Item("testname").ToString()
            cb.Font = New Font("segoe ui", 12.0F)
            cb.TextAlign = ContentAlignment.MiddleCenter
            ' Appearance.Button draws the CheckBox as a toggle button that stays pressed while
            ' checked, which is the state the handler colours green.
            cb.Appearance = Appearance.Button
            AddHandler cb.CheckedChanged, AddressOf haematologyCheckBox_Checked
            FlowLayoutPanel1.Controls.Add(cb)

        Next
        For Each test As DataRow In testranges.Tables("Immunology").Rows
            Dim cb As CheckBox = New CheckBox()
            cb.AutoSize = False
            cb.Font = New Font("segoe ui", 12.0F)
            cb.Width = 162
            cb.Height = 50

            cb.Text = test.Item("testname").ToString()
            cb.TextAlign = ContentAlignment.MiddleCenter
            cb.Appearance = Appearance.Button
            AddHandler cb.CheckedChanged, AddressOf ImmunologyCheckBox_Checked
            FlowLayoutPanel2.Controls.Add(cb)
        Next
        ' These buttons go into FlowLayoutPanel3, and ClinicalCheckBox_Checked lists them in
        ' ListView3.
        For Each test As DataRow In testranges.Tables("Clinical Pathology").Rows
            Dim cb As CheckBox = New CheckBox()
            cb.AutoSize = False
            cb.Width = 162
            cb.Height = 50
            cb.Font = New Font("segoe ui", 12.0F)
            cb.Text = test.Item("testname").ToString()
            cb.TextAlign = ContentAlignment.MiddleCenter
            cb.Appearance = Appearance.Button
            AddHandler cb.CheckedChanged, AddressOf ClinicalCheckBox_Checked
            FlowLayoutPanel3.Controls.Add(cb)
        Next

        For Each test As DataRow In testranges.Tables("Endocrinology").Rows
            Dim cb As CheckBox = New CheckBox()
            cb.AutoSize = False
            cb.Width = 162
            cb.Height = 50
            cb.Font = New Font("segoe ui", 12.0F)
            cb.Text = test.Item("testname").ToString()
            cb.TextAlign = ContentAlignment.MiddleCenter
            cb.Appearance = Appearance.Button
            AddHandler cb.CheckedChanged, AddressOf EndocrinologyCheckBox_Checked
            FlowLayoutPanel4.Controls.Add(cb)
        Next

        For Each test As DataRow In testranges.Tables("Histology").Rows

            Dim cb As CheckBox = New CheckBox()
            cb.AutoSize = False
            cb.Width = 162
            cb.Height = 50
            cb.Font = New Font("segoe ui", 12.0F)
            cb.Text = test.Item("testname").ToString()
            cb.TextAlign = ContentAlignment.MiddleCenter
            cb.Appearance = Appearance.Button
            AddHandler cb.CheckedChanged, AddressOf HistologyCheckBox_Checked
            FlowLayoutPanel5.Controls.Add(cb)
        Next
        For Each test As DataRow In testranges.Tables("Microbiology").Rows

            Dim cb As CheckBox = New CheckBox()
            cb.AutoSize = False
            cb.Width = 162
            cb.Height = 50
            cb.Font = New Font("segoe ui", 12.0F)
            cb.Text = test.Item("testname").ToString()
            cb.TextAlign = ContentAlignment.MiddleCenter
            cb.Appearance = Appearance.Button
            AddHandler cb.CheckedChanged, AddressOf microbiologyCheckBox_Checked
            FlowLayoutPanel6.Controls.Add(cb)
        Next
        For Each test As DataRow In testranges.Tables("Ultrasound").Rows

            Dim cb As CheckBox = New CheckBox()
            cb.AutoSize = False
            cb.Width = 162
            cb.Height = 50
            cb.Font = New Font("segoe ui", 12.0F)
            cb.Text = test.Item("testname").ToString()
            cb.TextAlign = ContentAlignment.MiddleCenter
            cb.Appearance = Appearance.Button
            AddHandler cb.CheckedChanged, AddressOf ultrasoundCheckBox_Checked
            FlowLayoutPanel7.Controls.Add(cb)
        Next

    End Sub
    ''' <summary>
    ''' Shared colouring handler for the fixed CheckBoxes named in Handles: green while checked,
    ''' WhiteSmoke when cleared. It saves nothing.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged, CheckBox6.CheckedChanged, CheckBox10.CheckedChanged, CheckBox11.CheckedChanged, CheckBox7.CheckedChanged, CheckBox8.CheckedChanged, CheckBox4.CheckedChanged, CheckBox3.CheckedChanged, CheckBox2.CheckedChanged, CheckBox1.CheckedChanged
        Dim test As CheckBox = TryCast(sender, CheckBox)
        If test.Checked = True Then
            test.BackColor = Color.PaleGreen
        ElseIf test.Checked = False Then
            test.BackColor = Color.WhiteSmoke
            Return
        End If

    End Sub
    ''' <summary>
    ''' Shared colouring handler for the listed RadioButtons. Checking a radio clears the one
    ''' previously checked in its container, whose CheckedChanged then resets it to WhiteSmoke, so
    ''' only the current choice in each group stays salmon.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged, RadioButton1.CheckedChanged, RadioButton7.CheckedChanged, RadioButton9.CheckedChanged, RadioButton10.CheckedChanged, RadioButton5.CheckedChanged, RadioButton6.CheckedChanged, RadioButton3.CheckedChanged, RadioButton4.CheckedChanged, RadioButton12.CheckedChanged, RadioButton8.CheckedChanged, RadioButton11.CheckedChanged
        Dim test As RadioButton = TryCast(sender, RadioButton)
        If test.Checked = True Then
            test.BackColor = Color.LightSalmon
        ElseIf test.Checked = False Then
            test.BackColor = Color.WhiteSmoke
            Return
        End If


    End Sub

    ''' <summary>
    ''' Adds one allergy row to ListView11 from the form fields, then stores it through
    ''' addremove_allergy with code 0. The row appears even when the database already holds this
    ''' allergy for the visit, because that case writes nothing and shows no message.
    ''' RemoveListViewDuplicates then runs on ListView11's items with 0 as its second argument.
    ''' </summary>
    Private Sub ITalk_Button_211_Click(sender As Object, e As EventArgs) Handles ITalk_Button_211.Click
        Dim allergylv As ListView.ListViewItemCollection
        Dim allergyitem As New ListViewItem
        ' Columns go in the order allergy, reaction, severity, comment. ComboBox18.Text is both
        ' the row's main text and the allergy key used in the database.
        allergyitem = ListView11.Items.Add(ComboBox18.Text)
        allergyitem.SubItems.Add(ComboBox19.Text)
        ' If none of the three severity buttons is checked, the severity column stays empty.
        If RadioButton11.Checked Then
            allergyitem.SubItems.Add(RadioButton11.Text)
        ElseIf RadioButton8.Checked Then
            allergyitem.SubItems.Add(RadioButton8.Text)
        ElseIf RadioButton12.Checked Then
            allergyitem.SubItems.Add(RadioButton12.Text)
        Else
            allergyitem.SubItems.Add("")
        End If
        allergyitem.SubItems.Add(TextBox6.Text)
        ' The same severity is worked out again as a string for the database, with "" when no
        ' button is checked, matching the list column.
        Dim severit As String = ""
        If RadioButton11.Checked Then
            severit = RadioButton11.Text
        ElseIf RadioButton8.Checked Then
            severit = RadioButton8.Text
        ElseIf RadioButton12.Checked Then
            severit = RadioButton12.Text
        End If
        addremove_allergy(ComboBox18.Text, ComboBox19.Text, severit, TextBox6.Text, 0)
        ' ListView11's own items, so list1 works on the control rather than a copy.
        Dim list1 As ListView.ListViewItemCollection = ListView11.Items

        allergylv = RemoveListViewDuplicates(list1, 0)

    End Sub

    ''' <summary>
    ''' Adds or deletes one allergy row for the current visitid: code 0 inserts and code 1 deletes.
    ''' It first counts rows with this visitid and allergy, then acts on the result. A count above 0
    ''' with code 1 deletes, and a count above 0 with code 0 does nothing. A count of 0 with code 0
    ''' inserts, while a count of 0 with code 1 still runs the delete, which matches no row the
    ''' count found. Any other code with a count of 0 leaves insert_string as Nothing. Errors are
    ''' shown in message boxes rather than raised.
    ''' </summary>
    Public Sub addremove_allergy(allergy As String, reaction As String, severity As String, comment As String, code As Integer)
        Try
            Dim connect As New MySqlConnection
            connect = New MySql.Data.MySqlClient.MySqlConnection
            connect.ConnectionString = connection
            Dim insert_string As String = Nothing
            Dim allergycount As Integer
            ' count(*) returns one row, so dr.Read succeeds. If it did not, allergycount would
            ' stay 0 and the code would follow the insert path.
            Dim checkstring As String = "select count(*) as existt from allergy where visitid = @visitid and allergy=@allergy"
            ' If the count query fails, the error is shown and nothing is written.
            Try
                If connect.State = ConnectionState.Closed Then
                    connect.Open()
                End If
                Dim command As New MySqlCommand
                command.Connection = connect
                command.Parameters.AddWithValue("@visitid", visitid)
                command.Parameters.AddWithValue("@allergy", allergy)
                command.CommandText = checkstring
                ' CommandBehavior.CloseConnection makes dr.Close also close connect, which is why
                ' each later step reopens the connection when it finds it Closed. The reader is
                ' kept in the shared dr field.
                dr = command.ExecuteReader(CommandBehavior.CloseConnection)
                If dr.Read Then
                    allergycount = CType(dr("existt"), Integer)
                End If
                dr.Close()
                command.Dispose()
            Catch ex As Exception
                connect.Close()
                MsgBox(ex.ToString)
                Return
            End Try
            Dim visitstatus As String = ""
            Dim insert_allergy2 As String
            If allergycount > 0 Then
                If code = 1 Then
                    insert_allergy2 = "delete from allergy where visitid= @visitid and allergy=@allergy"
                    Using command3 As New MySqlCommand
                        With command3
                            .CommandText = insert_allergy2
                            .Connection = connect
                            .CommandType = CommandType.Text
                            .Parameters.AddWithValue("@allergy", allergy)

                            .Parameters.AddWithValue("@visitid", visitid)
                        End With
                        Try
                            If connect.State = ConnectionState.Closed Then
                                connect.Open()
                            End If
                            command3.ExecuteNonQuery()
                            command3.Dispose()
                            connect.Close()
                            ' Removes whichever ListView11 row has focus, not a row matched by
                            ' allergy name, and only once the delete has succeeded. With code 1 a
                            ' row must be focused, or FocusedItem is Nothing and Remove throws.
                            ListView11.FocusedItem.Remove()
                        Catch myerror As MySqlException
                            connect.Close()
                            MsgBox(myerror.ToString)
                        End Try
                    End Using
                End If

            Else
                If code = 0 Then
                    insert_string = "insert into allergy (allergy,reaction,severity,comment,dateadded,addedby,visitid,reg_no) values (@allergy,@reaction,@severity,@comment,@dateadded,@addedby,@visitid,@reg_no)"
                ElseIf code = 1 Then
                    insert_string = "delete from allergy where visitid= @visitid and allergy=@allergy"
                    ' In this branch the focused ListView11 row is removed before the delete runs,
                    ' so the row goes even if the delete then fails. With no focused row,
                    ' FocusedItem is Nothing, and the exception from Remove reaches the outer
                    ' Catch.
                    ListView11.FocusedItem.Remove()
                End If
                Using command3 As New MySqlCommand
                    With command3
                        .CommandText = insert_string
                        .Connection = connect
                        .CommandType = CommandType.Text

                        ' All parameters are added whether the statement is the insert or the
                        ' delete; the delete text uses only @visitid and @allergy.
                        .Parameters.AddWithValue("@reg_no", reg_no)
                        .Parameters.AddWithValue("@allergy", allergy)
                        .Parameters.AddWithValue("@comment", comment)
                        .Parameters.AddWithValue("@reaction", reaction)
                        .Parameters.AddWithValue("@severity", severity)
                        ' The date is stored as text, month first, then day, then a four-digit
                        ' year. In a .NET custom format "/" stands for the current culture's date
                        ' separator.
                        .Parameters.AddWithValue("@dateadded", Date.Now.ToString("MM/dd/yyyy"))
                        .Parameters.AddWithValue("@addedby", currentlyloggedIn)
                        .Parameters.AddWithValue("@pcname", Dns.GetHostName())
                        .Parameters.AddWithValue("@visitid", visitid)
                    End With
                    Try
                        If connect.State = ConnectionState.Closed Then
                            connect.Open()
                        End If
                        ' Runs the insert or delete. On a MySqlException the connection is closed,
                        ' the error is shown and the method returns normally, while other
                        ' exceptions go to the outer Catch.
                        command3.ExecuteNonQuery()
                        command3.Dispose()
                        connect.Close()
                    Catch myerror As MySqlException
                        connect.Close()
                        MsgBox(myerror.ToString)
                    End Try
                End Using

            End If

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
End Class
