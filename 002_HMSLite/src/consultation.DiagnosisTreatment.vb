' Records a doctor's consultation for the current visit in MySQL and shows the results in the
' form's list views. The covered entries are the history and examination notes, the diagnoses and
' conditions, and the prescribed drugs. Each saver makes its own connection and first counts the
' rows that already match the visit key. It then inserts, updates or deletes, and changes the
' on-screen list only after its database call returns without a MySqlException. Every saver relies
' on form-level state set elsewhere: the connection string, visitid, reg_no, currentlyloggedIn and
' the shared reader dr. Button and context-menu handlers gather the control values and call these
' savers. After any add, the matching list view is passed to RemoveListViewDuplicates keyed on
' column 0.
Imports MySql.Data.MySqlClient
Imports MyBarcode.CommonModule
Imports System
Imports Emgu
Imports Emgu.CV
Imports Emgu.CV.UI
Imports Emgu.CV.CvEnum
Imports Emgu.CV.Structure
Imports Emgu.CV.CvInvoke
Imports System.Drawing
Imports DevExpress
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns.GridColumn
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Drawing.Drawing2D
Imports System.Collections.Generic
Imports Syncfusion.Windows.Controls.Input
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices
Imports MetroFramework
Imports System.Net.Mail
Imports System.Media
Imports Syncfusion.WinForms.ListView
Partial Public Class consultation
    Inherits Syncfusion.WinForms.Controls.SfForm

    ''' <summary>
    ''' Saves the history and examination panel for the visit. It makes one row per visitid in
    ''' historyexam, updating that row if it exists and inserting it otherwise. In the same command
    ''' it can also move the visit to a new workflow status.
    ''' </summary>
    Sub examinationhistory()
        Try
            Dim conn As New MySqlConnection
            Dim search As String
            conn = New MySqlConnection
            conn.ConnectionString = connection

            ' The status statement is chosen from the three routing buttons. If none of them is
            ' checked, statuus stays empty and only the historyexam statement runs. The doctor
            ' screen is cleared as soon as a route is found, before the save is attempted.
            Dim statuus As String = ""
            If RadioButton13.Checked = True Then
                statuus = "update visit_details set statuss = 'awaiting labs' where visitid = @visitid"
                main_form.cleardoctorscreen()
            ElseIf RadioButton14.Checked = True Then
                statuus = "update visit_details set statuss = 'to pharmacy' where visitid = @visitid"
                main_form.cleardoctorscreen()
            ElseIf RadioButton16.Checked = True Then
                statuus = "update visit_details set statuss = 'patient admitted' where visitid = @visitid"
                main_form.cleardoctorscreen()
            End If



            ' exist holds the number of historyexam rows for this visit, and it decides between
            ' update and insert below. It stays 0 if the reader returns no row.
            Dim exist As Integer
            Try
                search = "select count(*) as existt from historyexam where visitid = @visitid"
                If conn.State = ConnectionState.Closed Then
                    conn.Open()
                End If

                Dim cm As New MySqlCommand
                With cm
                    .Connection = conn
                    .Parameters.AddWithValue("@visitid", visitid)
                    .CommandText = search
                End With
                ' With CloseConnection, dr.Close also closes conn. For this reason each later step
                ' checks conn.State and reopens the connection before it runs.
                dr = cm.ExecuteReader(CommandBehavior.CloseConnection)

                Dim st As Boolean = dr.Read
                If st Then
                    exist = dr("existt")
                End If
                dr.Close()
                cm.Dispose()
            Catch ex As Exception
                conn.Close()
                MsgBox(ex.ToString)
                Return
            End Try

            Dim smokingstatus As String = ""

            ' The smoking history stored is the text of whichever of RadioButton1 or RadioButton2
            ' is checked, or "N/A" when neither is.
            Dim smokinghistory As String = ""
            If RadioButton1.Checked = True Then
                smokinghistory = RadioButton1.Text
            ElseIf RadioButton2.Checked = True Then
                smokinghistory = RadioButton2.Text
            Else
                smokinghistory = "N/A"
            End If

            ' Builds a comma-separated list of the checked boxes in GroupBox1. For example, with
            ' boxes captioned "Pallor" and "Jaundice" both checked, the result is
            ' "Pallor,Jaundice". If none are checked, the result is an empty string.
            Dim othertext As String = ""
            ' The loop variable is typed CheckBox, so every control in GroupBox1 is cast to
            ' CheckBox. A control of any other type raises an exception, and the outermost Catch
            ' displays it.
            For Each checkbox As CheckBox In GroupBox1.Controls()
                If checkbox.Checked Then
                    If String.IsNullOrWhiteSpace(othertext) Then
                        othertext = checkbox.Text
                    Else
                        othertext = othertext & "," & checkbox.Text
                    End If

                End If
            Next
            ' One existing row means the visit was saved before, so its fields are overwritten
            ' together with the dateupdated and updatedby audit columns. Otherwise a new row is
            ' inserted with the dateadded and addedby columns.
            If exist > 0 Then
                Using cmd As New MySqlCommand
                    With cmd
                        ' The status update is added as a second statement in the same command
                        ' text, so it uses the same @visitid parameter. It runs only if the first
                        ' statement succeeds.
                        .CommandText = "update historyexam set chiefcomplaint=@chiefcomplaint, chiefyears=@chiefyears,chiefperiod=@chiefperiod,chiefnote=@chiefnote, historynote=@historynote,examnote=@examnote, smoking_history=@smoking_history,otherphysicalcheck=@otherphysicalcheck,dateupdated=@dateupdated,updatedby=@updatedby,pcname=@pcname where visitid =@visitid;" & statuus & " "
                        .Connection = conn
                        .CommandType = CommandType.Text
                        .Parameters.AddWithValue("@chiefcomplaint", ComboBox1.Text)
                        .Parameters.AddWithValue("@chiefyears", NumericUpDown1.Text)
                        .Parameters.AddWithValue("@chiefperiod", ComboBox2.Text)
                        .Parameters.AddWithValue("@chiefnote", TextBox1.Text)
                        .Parameters.AddWithValue("@historynote", TextBox2.Text)
                        .Parameters.AddWithValue("@examnote", TextBox3.Text)
                        .Parameters.AddWithValue("@smoking_history", smokinghistory)
                        .Parameters.AddWithValue("@otherphysicalcheck", othertext)
                        ' Dates are stored as text in month/day/year form, not as a date value.
                        .Parameters.AddWithValue("@dateupdated", DateTime.Now.ToString("MM/dd/yyyy"))
                        .Parameters.AddWithValue("@updatedby", currentlyloggedIn)
                        ' The host name of the machine that saved the record is stored with it.
                        .Parameters.AddWithValue("@pcname", System.Net.Dns.GetHostName())
                        .Parameters.AddWithValue("@visitid", visitid)
                    End With

                    Try
                        If conn.State = ConnectionState.Closed Then
                            conn.Open()
                        End If

                        cmd.ExecuteNonQuery()
                        cmd.Dispose()
                        conn.Close()
                        MsgBox("Done")
                    Catch exep As MySqlException
                        conn.Close()
                        MsgBox(exep.ToString)
                        Return
                    End Try
                End Using
            Else
                If RadioButton1.Checked = True Then
                    smokingstatus = RadioButton1.Text
                ElseIf RadioButton2.Checked = True Then
                    smokingstatus = RadioButton2.Text
                ElseIf RadioButton3.Checked = True Then
                    smokingstatus = RadioButton3.Text
                End If

                Using cmd As New MySqlCommand
                    With cmd
                        ' An insert also records reg_no, which links the history row to the
                        ' patient as well as to the visit.
                        .CommandText = "insert into historyexam (visitid,reg_no,chiefcomplaint,chiefyears,chiefperiod,chiefnote, historynote,examnote,smoking_history,otherphysicalcheck,dateadded,addedby,pcname) values (@visitid,@reg_no,@chiefcomplaint,@chiefyears,@chiefperiod,@chiefnote, @historynote,@examnote,@smoking_history,@otherphysicalcheck,@dateadded,@addedby,@pcname);" & statuus & " "
                        .Connection = conn
                        .CommandType = CommandType.Text
                        .Parameters.AddWithValue("@reg_no", reg_no)
                        .Parameters.AddWithValue("@chiefcomplaint", ComboBox1.Text)
                        .Parameters.AddWithValue("@chiefyears", NumericUpDown1.Text)
                        .Parameters.AddWithValue("@chiefperiod", ComboBox2.Text)
                        .Parameters.AddWithValue("@chiefnote", TextBox1.Text)
                        .Parameters.AddWithValue("@historynote", TextBox2.Text)
                        .Parameters.AddWithValue("@examnote", TextBox3.Text)
                        .Parameters.AddWithValue("@smoking_history", smokinghistory)
                        .Parameters.AddWithValue("@otherphysicalcheck", othertext)
                        .Parameters.AddWithValue("@dateadded", DateTime.Now.ToString("MM/dd/yyyy"))
                        .Parameters.AddWithValue("@addedby", currentlyloggedIn)
                        .Parameters.AddWithValue("@pcname", System.Net.Dns.GetHostName())
                        .Parameters.AddWithValue("@visitid", visitid)

                    End With
                    Try
                        If conn.State = ConnectionState.Closed Then
                            conn.Open()
                        End If

                        cmd.ExecuteNonQuery()
                        cmd.Dispose()
                        conn.Close()
                        MsgBox("Done")
                    Catch exep As MySqlException
                        conn.Close()
                        MsgBox(exep.ToString)
                        Return
                    End Try
                End Using
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the chosen route before saving. With "awaiting labs" (RadioButton13), at least one
    ''' item must exist across the seven lab list views ListView1 to ListView7. With "to pharmacy"
    ''' (RadioButton14), ListView8 must hold at least one drug. Any other choice saves without a
    ''' count check.
    ''' </summary>
    Private Sub ITalk_Button_212_Click(sender As Object, e As EventArgs) Handles ITalk_Button_213.Click
        Dim count_labs As Integer
        ' Example: two items in ListView1 and one in ListView4 give count_labs = 3, so the lab
        ' route is allowed.
        count_labs = ListView1.Items.Count + ListView2.Items.Count + ListView3.Items.Count + ListView4.Items.Count + ListView5.Items.Count + ListView6.Items.Count + ListView7.Items.Count
        Dim count_drugs As Integer
        count_drugs = ListView8.Items.Count
        If RadioButton13.Checked = True And count_labs = 0 Then
            MsgBox("No labs has been added yet")
        ElseIf RadioButton14.Checked = True And count_drugs = 0 Then
            MsgBox("No medication has been added yet")
        Else
            examinationhistory()
        End If
    End Sub

    ''' <summary>
    ''' On a right or middle click over an item in the allergy list, that item is selected and the
    ''' allergy context menu opens at the pointer. A click on empty space does nothing.
    ''' </summary>
    Private Sub ListView11_MouseUp(sender As Object, e As MouseEventArgs) Handles ListView11.MouseUp
        If Not e.Button = Windows.Forms.MouseButtons.Left Then
            Dim item As ListViewItem = ListView11.GetItemAt(e.X, e.Y)
            If ListView11.GetItemAt(e.X, e.Y) IsNot Nothing Then
                ListView11.GetItemAt(e.X, e.Y).Selected = True
                ContextMenuallergy.Show(ListView11, New System.Drawing.Point(e.X, e.Y))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Passes the first-column text of the focused allergy row to addremove_allergy with code 1,
    ''' leaving the other fields blank.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        addremove_allergy(ListView11.FocusedItem.SubItems(0).Text, "", "", "", 1)
    End Sub

    Private Sub ITalk_Button_29_Click(sender As Object, e As EventArgs) Handles ITalk_Button_29.Click
        Dim orderstatus, certainty As String
        Dim item As New ListViewItem
        ' The row is added to the screen only after the database call succeeds. If neither
        ' order-status button is checked, that subitem is skipped, and the certainty text shifts
        ' into the order-status column.
        item = New ListViewItem(ComboBox16.Text)

        ' Only one of RadioButton3 or RadioButton4 is expected to be checked, so orderstatus takes
        ' the text of the first checked button in that order.
        If RadioButton3.Checked = True Then
            item.SubItems.Add(RadioButton3.Text)
            orderstatus = RadioButton3.Text


        ElseIf RadioButton4.Checked = True Then
            item.SubItems.Add(RadioButton4.Text)
            orderstatus = RadioButton4.Text
        End If
        ' Certainty is taken from RadioButton6 or RadioButton5 the same way.
        If RadioButton6.Checked = True Then
            item.SubItems.Add(RadioButton6.Text)
            certainty = RadioButton6.Text


        ElseIf RadioButton5.Checked = True Then
            item.SubItems.Add(RadioButton5.Text)
            certainty = RadioButton5.Text
        End If

        ' If the diagnosis already exists for this visit, addremove_diagcon writes nothing and
        ' still returns True. The duplicate row is then added to ListView9 and passed to the
        ' duplicate removal below.
        If addremove_diagcon(ComboBox16.Text, orderstatus, certainty, 0, "Diagnosis", "") Then ListView9.Items.Add(item)

        ' ListView9's own items, so duplicate removal on column 0, the diagnosis name, acts on the
        ' visible list.
        Dim ClmName As ListView.ListViewItemCollection = ListView9.Items
        Dim RemoveDulicate = RemoveListViewDuplicates(ClmName, 0)
    End Sub

    ''' <summary>
    ''' Adds (code 0) or removes (code 1) one diagnosis or condition for the visit. The key is
    ''' visitid plus name plus typee, so the same name can be stored once as a Diagnosis and once as
    ''' a Condition. typee must be exactly "Diagnosis" or "Condition". Returns False if a step fails.
    ''' </summary>
    Function addremove_diagcon(diagnosis As String, order As String, certainty As String, code As Integer, typee As String, datee As String) As Boolean
        ' Both the count and the write use a new connection that is opened only when needed.
        Try
            Dim conn As New MySqlConnection
            Dim search As String
            conn = New MySqlConnection
            conn.ConnectionString = connection

            Dim exist As Integer
            Try
                ' The count includes typee, so "Asthma" saved as a Condition does not block
                ' "Asthma" being added as a Diagnosis.
                search = "select count(*) as existt from diagcon where visitid = @visitid and namee=@namee and typee=@typee"
                If conn.State = ConnectionState.Closed Then
                    conn.Open()
                End If

                Dim cm As New MySqlCommand
                With cm
                    .Connection = conn
                    .Parameters.AddWithValue("@visitid", visitid)
                    .Parameters.AddWithValue("@namee", diagnosis)
                    .Parameters.AddWithValue("@typee", typee)
                    .CommandText = search
                End With
                ' As in examinationhistory, this reader closes conn when it is closed, which is
                ' why the write steps reopen the connection.
                dr = cm.ExecuteReader(CommandBehavior.CloseConnection)

                Dim st As Boolean = dr.Read
                If st Then
                    exist = dr("existt")
                End If
                dr.Close()
                cm.Dispose()
            Catch ex As Exception
                conn.Close()
                MsgBox(ex.ToString)
                Return False
            End Try

            Dim deletesql As String = Nothing

            ' When the row exists and code is 0, no statement runs and the function falls through
            ' to Return True. This lets a repeated add count as success.
            If exist > 0 Then
                If code = 1 Then
                    If typee = "Diagnosis" Then
                        deletesql = "delete from diagcon where visitid= @visitid and namee=@namee and typee=@typee"
                        ' On this path the focused row of the matching list is removed only after
                        ' the delete succeeds.
                    ElseIf typee = "Condition" Then
                        deletesql = "delete from diagcon where visitid= @visitid and namee=@namee and typee=@typee"
                    End If

                    Using cmd As New MySqlCommand
                        With cmd
                            .CommandText = deletesql
                            .Connection = conn
                            .CommandType = CommandType.Text
                            .Parameters.AddWithValue("@namee", diagnosis)
                            .Parameters.AddWithValue("@typee", typee)
                            .Parameters.AddWithValue("@visitid", visitid)
                        End With

                        Try
                            If conn.State = ConnectionState.Closed Then
                                conn.Open()
                            End If

                            cmd.ExecuteNonQuery()
                            cmd.Dispose()
                            conn.Close()
                            ' A Diagnosis delete removes the focused row of ListView9, and a
                            ' Condition delete removes the focused row of ListView10. This list
                            ' must be the same one the context menu was opened from.
                            If typee = "Diagnosis" Then
                                ListView9.FocusedItem.Remove()
                            ElseIf typee = "Condition" Then
                                ListView10.FocusedItem.Remove()
                            End If
                        Catch exep As MySqlException
                            conn.Close()
                            MsgBox(exep.ToString)
                            Return False
                        End Try
                    End Using
                End If

            Else
                Dim statuus As String = Nothing
                ' The two insert statements differ in one column: a Diagnosis stores certainty,
                ' while a Condition stores datee, the date from the picker. Both statements share
                ' the single parameter set below, and each uses only the names it contains.
                If code = 0 Then
                    If typee = "Diagnosis" Then
                        statuus = "insert into diagcon (namee,orderstatus,certainty,dateadded,addedby,visitid,reg_no,typee) values (@namee,@orderstatus,@certainty,@dateadded,@addedby,@visitid,@reg_no,@typee)"
                    ElseIf typee = "Condition" Then
                        statuus = "insert into diagcon (namee,orderstatus,datee,dateadded,addedby,visitid,reg_no,typee) values (@namee,@orderstatus,@datee,@dateadded,@addedby,@visitid,@reg_no,@typee)"
                    End If

                ElseIf code = 1 Then
                    If typee = "Diagnosis" Then
                        statuus = "delete from diagcon where visitid= @visitid and namee=@namee and typee=@typee"
                    ElseIf typee = "Condition" Then
                        statuus = "delete from diagcon where visitid= @visitid and namee=@namee and typee=@typee"
                    End If

                End If

                Using cmd As New MySqlCommand
                    With cmd
                        .CommandText = statuus
                        .Connection = conn
                        .CommandType = CommandType.Text
                        .Parameters.AddWithValue("@reg_no", reg_no)
                        .Parameters.AddWithValue("@namee", diagnosis)
                        .Parameters.AddWithValue("@orderstatus", order)
                        .Parameters.AddWithValue("@certainty", certainty)
                        .Parameters.AddWithValue("@typee", typee)
                        .Parameters.AddWithValue("@datee", datee)
                        ' The stored date format matches the other tables in this file: MM/dd/yyyy
                        ' text.
                        .Parameters.AddWithValue("@dateadded", DateTime.Now.ToString("MM/dd/yyyy"))
                        .Parameters.AddWithValue("@addedby", currentlyloggedIn)
                        .Parameters.AddWithValue("@visitid", visitid)

                    End With
                    Try
                        If conn.State = ConnectionState.Closed Then
                            conn.Open()
                        End If

                        cmd.ExecuteNonQuery()
                        cmd.Dispose()
                        conn.Close()
                    Catch exep As MySqlException
                        conn.Close()
                        MsgBox(exep.ToString)
                        Return False
                    End Try
                End Using
            End If
            ' True means no step raised an exception. This includes the case where nothing was
            ' written.
            Return True
        Catch ex As Exception
            MsgBox(ex.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' One handler serves both the diagnosis list and the condition list. The list that has focus
    ''' decides which one gets the selection and the shared context menu. A left click does nothing.
    ''' </summary>
    Private Sub ListView10_MouseUp(sender As Object, e As MouseEventArgs) Handles ListView10.MouseUp, ListView9.MouseUp
        If ListView9.Focused = True Then
            If Not e.Button = Windows.Forms.MouseButtons.Left Then
                Dim item As ListViewItem = ListView9.GetItemAt(e.X, e.Y)
                If ListView9.GetItemAt(e.X, e.Y) IsNot Nothing Then
                    ListView9.GetItemAt(e.X, e.Y).Selected = True
                    ContextMenudiagcon.Show(ListView9, New System.Drawing.Point(e.X, e.Y))
                End If
            End If
        ElseIf ListView10.Focused = True Then
            If Not e.Button = Windows.Forms.MouseButtons.Left Then
                Dim item As ListViewItem = ListView10.GetItemAt(e.X, e.Y)
                If ListView10.GetItemAt(e.X, e.Y) IsNot Nothing Then
                    ListView10.GetItemAt(e.X, e.Y).Selected = True
                    ContextMenudiagcon.Show(ListView10, New System.Drawing.Point(e.X, e.Y))
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses focus to choose which list's focused row to delete. It also sets typee, so the delete
    ''' matches only the row in that category.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        If ListView9.Focused = True Then
            addremove_diagcon(ListView9.FocusedItem.SubItems(0).Text, "", "", 1, "Diagnosis", "")
        ElseIf ListView10.Focused = True Then
            addremove_diagcon(ListView10.FocusedItem.SubItems(0).Text, "", "", 1, "Condition", "")
        End If

    End Sub

    Private Sub ITalk_Button_210_Click(sender As Object, e As EventArgs) Handles ITalk_Button_210.Click
        Dim orderstatus As String
        Dim item As New ListViewItem
        item = New ListViewItem(ComboBox17.Text)

        ' The condition's order status comes from the first checked button among RadioButton10,
        ' RadioButton9 and RadioButton7.
        If RadioButton10.Checked = True Then
            item.SubItems.Add(RadioButton10.Text)
            orderstatus = RadioButton10.Text


        ElseIf RadioButton9.Checked = True Then
            item.SubItems.Add(RadioButton9.Text)
            orderstatus = RadioButton9.Text
        ElseIf RadioButton7.Checked = True Then
            item.SubItems.Add(RadioButton7.Text)
            orderstatus = RadioButton7.Text
        End If

        ' Conditions are saved with an empty certainty and with DateTimePicker1's text as datee.
        ' As with diagnoses, a condition that already exists still returns True and is shown again
        ' before duplicates are removed.
        If addremove_diagcon(ComboBox17.Text, orderstatus, "", 0, "Condition", DateTimePicker1.Text) Then ListView10.Items.Add(item)

        Dim ClmName As ListView.ListViewItemCollection = ListView10.Items
        Dim RemoveDulicate = RemoveListViewDuplicates(ClmName, 0)
    End Sub

    Private Sub ITalk_Button_11_Click(sender As Object, e As EventArgs) Handles ITalk_Button_11.Click
        addtodruglist()
    End Sub

    ''' <summary>
    ''' "Clear" empties the drug entry and puts the dose, unit, frequency, route, duration and
    ''' instructions back to their defaults, ready for the next drug.
    ''' </summary>
    Private Sub ITalk_Button_28_Click(sender As Object, e As EventArgs) Handles ITalk_Button_28.Click
        ComboBox10.Text = ""
        TextBox5.Text = ""
        ListBox2.Items.Clear()
        drugdefaults()
        ComboBox10.Focus()
    End Sub

    ''' <summary>
    ''' A blank drug name is ignored, so no row is written and no line is shown. Duration comes from
    ''' NumericUpDown9 and dose from NumericUpDown8, and both are passed as text. Focus goes back to
    ''' the drug box so the next drug can be typed.
    ''' </summary>
    Sub addtodruglist()
        If String.IsNullOrWhiteSpace(ComboBox10.Text) Then
            Return
        End If
        inserttreatment(ComboBox10.Text, ComboBox11.Text, ComboBox12.Text, ComboBox13.Text, CStr(NumericUpDown9.Value), ComboBox14.Text, ComboBox15.Text, TextBox5.Text, CStr(NumericUpDown8.Value), 0)

        ComboBox10.Focus()
    End Sub

    ''' <summary>
    ''' Adds (code 0) or deletes (code 1) one drug for the visit in the treatment table, keyed on
    ''' visitid plus drugname. After a successful add it also shows the drug as a row in ListView8.
    ''' </summary>
    Sub inserttreatment(drugname As String, unit As String, frequency As String, route As String, duration As String, unit2 As String, instructions As String, additionalinstruct As String, dose As String, code As Integer)
        Try
            Dim conn As New MySqlConnection
            Dim search As String
            conn = New MySqlConnection
            conn.ConnectionString = connection

            Dim exist As Integer
            Try
                search = "select count(*) as existt from treatment where visitid = @visitid and drugname=@drugname"
                If conn.State = ConnectionState.Closed Then
                    conn.Open()
                End If

                Dim cm As New MySqlCommand
                With cm
                    .Connection = conn
                    .Parameters.AddWithValue("@visitid", visitid)
                    .Parameters.AddWithValue("@drugname", drugname)
                    .CommandText = search
                End With
                ' Closing this reader also closes conn, so each write below reopens the connection
                ' before it runs.
                dr = cm.ExecuteReader(CommandBehavior.CloseConnection)

                Dim st As Boolean = dr.Read
                If st Then
                    exist = dr("existt")
                End If
                dr.Close()
                cm.Dispose()
            Catch ex As Exception
                conn.Close()
                MsgBox(ex.ToString)
                Return
            End Try

            Dim xx As String
            xx = ""
            ' If the drug is already stored and code is 0, nothing is written. The method still
            ' goes on to add a display row, which the duplicate removal at the end then acts on.
            If exist > 0 Then
                If code = 1 Then
                    search = "delete from treatment where visitid= @visitid and drugname=@drugname"
                    Using cmd As New MySqlCommand
                        With cmd
                            .CommandText = search
                            .Connection = conn
                            .CommandType = CommandType.Text
                            .Parameters.AddWithValue("@drugname", drugname)
                            .Parameters.AddWithValue("@visitid", visitid)
                        End With

                        Try
                            If conn.State = ConnectionState.Closed Then
                                conn.Open()
                            End If

                            cmd.ExecuteNonQuery()
                            cmd.Dispose()
                            conn.Close()
                            ' After a successful delete, the focused prescription row disappears
                            ' from ListView8.
                            ListView8.FocusedItem.Remove()
                        Catch exep As MySqlException
                            conn.Close()
                            MsgBox(exep.ToString)
                        End Try
                    End Using
                End If

            Else
                Dim statuus As String = Nothing
                If code = 0 Then
                    ' A new drug row stores every prescription field with reg_no and the audit
                    ' columns. All of them are passed as text.
                    statuus = "insert into treatment (reg_no,visitid,drugname,unit,frequency,route,duration,unit2,instructions,additionalinstruct,dateadded,addedby,dose) values (@reg_no,@visitid,@drugname,@unit,@frequency,@route,@duration,@unit2,@instructions,@additionalinstruct,@dateadded,@addedby,@dose)"
                ElseIf code = 1 Then
                    statuus = "delete from treatment where visitid= @visitid and drugname=@drugname"
                    ListView8.FocusedItem.Remove()
                End If

                Using cmd As New MySqlCommand
                    With cmd
                        .CommandText = statuus
                        .Connection = conn
                        .CommandType = CommandType.Text
                        .Parameters.AddWithValue("@reg_no", reg_no)
                        .Parameters.AddWithValue("@drugname", drugname)
                        .Parameters.AddWithValue("@unit", unit)
                        .Parameters.AddWithValue("@frequency", frequency)
                        .Parameters.AddWithValue("@route", route)
                        .Parameters.AddWithValue("@dateadded", DateTime.Now.ToString("MM/dd/yyyy"))
                        .Parameters.AddWithValue("@addedby", currentlyloggedIn)
                        .Parameters.AddWithValue("@duration", duration)
                        .Parameters.AddWithValue("@unit2", unit2)
                        .Parameters.AddWithValue("@instructions", instructions)
                        .Parameters.AddWithValue("@additionalinstruct", additionalinstruct)
                        .Parameters.AddWithValue("@visitid", visitid)
                        .Parameters.AddWithValue("@dose", dose)
                    End With
                    Try
                        If conn.State = ConnectionState.Closed Then
                            conn.Open()
                        End If

                        cmd.ExecuteNonQuery()
                        cmd.Dispose()
                        conn.Close()
                    Catch exep As MySqlException
                        conn.Close()
                        ' As in the other savers, a database error here returns, so no display
                        ' row is added below.
                        MsgBox(exep.ToString)
                        Return
                    End Try
                End Using
            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        ' Code 1 ends here, so a delete never adds a display row.
        If code = 1 Then
            Return
        End If

        ' Example: dose "2", unit "tabs", route "oral", frequency "tds", duration "5" and unit2
        ' "days" give "2 tabs, oral (tds)  for 5 days". Note the two spaces before "for".
        Dim longtext As String = dose & " " & unit & ", " & route & " (" & frequency & ")  for " & duration & " " & unit2

        Dim item As New ListViewItem
        item = ListView8.Items.Add(drugname)
        item.SubItems.Add(longtext)
        ' The third column reads ComboBox15 directly rather than the instructions argument. When
        ' called from addtodruglist, the two hold the same value.
        item.SubItems.Add(ComboBox15.Text)

        ' The display row is added only for code 0 and only when the insert did not fail with a
        ' database error. Duplicates by drug name in column 0 are then collapsed.
        Dim ClmName As ListView.ListViewItemCollection = ListView8.Items
        Dim RemoveDulicate = RemoveListViewDuplicates(ClmName, 0)
    End Sub

End Class
