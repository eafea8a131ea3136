' Loads a saved consultation visit back into the consultation form. One batched MySQL query
' returns the vitals, the history and examination notes, the lab requests for each department, the
' treatments, diagnoses and conditions, and the patient's allergies, and each result set fills its
' own controls. One shared reader reads the result sets strictly in statement order, so the SELECT
' order and the NextResult calls must change together. The comma-joined lab names then tick
' matching checkboxes in each department panel and seed that department's list view.
' checkduplicate, through RemoveListViewDuplicates, then trims repeated texts from those list
' views, and the form's visitid and reg_no must be set before loadvitals runs.
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Text.RegularExpressions
Imports MySqlBackup
Imports DevExpress.XtraSplashScreen
Imports Syncfusion.WinForms.Controls
Imports Syncfusion.Windows.Forms

Partial Public Class consultation
    Inherits SfForm

    ''' <summary>
    ''' Reads everything in one round trip and keeps the values that drive checkboxes and radio
    ''' buttons in locals, applying them only after the reader is closed. Items are only added to
    ''' list views and boxes are only ticked; nothing here clears earlier items or unchecks boxes,
    ''' so earlier content stays.
    ''' </summary>
    Sub loadvitals()

        ' Filled from the history/exam result set; they stay empty when the visit has no such row,
        ' which leaves the radio buttons and physical-check boxes as they were.
        Dim smoking_history As String = ""
        Dim otherphysicalcheck As String = ""

        ' Comma-joined lab test names, one string per department, left empty when the department
        ' has no requests for the visit.
        Dim haematology As String = ""
        Dim immunology As String = ""
        Dim chemicalpathology As String = ""
        Dim endo As String = ""
        Dim histo As String = ""
        Dim micro As String = ""
        Dim ultra As String = ""

        ' The wait form stays up while the query runs and the controls are filled. It is closed at
        ' the end of the Try or in the MySqlException handler.
        SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
        Try

            Dim MyConn2 As MySqlConnection
            MyConn2 = New MySqlConnection
            MyConn2.ConnectionString = connection
            Dim mystring As String
            ' Thirteen statements share one command text, and the reader returns their result sets
            ' in this exact order, so adding, removing or reordering a statement needs its
            ' matching NextResult block moved with it.
            mystring = "select pulse, temp, blood_sys, blood_dia, weight, Height, bmi, dateadded, capturedby from patient_vitals where visitid = @visitid;"
            mystring = mystring & "select chiefcomplaint,chiefyears,chiefperiod,chiefnote,historynote,examnote,smoking_history,otherphysicalcheck,concat(dateadded,' - ',addedby) as addedby from historyexam where visitid=@visitid;"
            mystring = mystring & "select GROUP_CONCAT(labtestname) as labtest from lab_request where visitid = @visitid and typee='Haematology';"
            mystring = mystring & "select GROUP_CONCAT(labtestname) as labtest from lab_request where visitid = @visitid and typee='Immunology';"
            mystring = mystring & "select GROUP_CONCAT(labtestname) as labtest from lab_request where visitid = @visitid and typee='Chemical Pathology';"
            mystring = mystring & "select GROUP_CONCAT(labtestname) as labtest from lab_request where visitid = @visitid and typee='Endocrinology';"
            mystring = mystring & "select GROUP_CONCAT(labtestname) as labtest from lab_request where visitid = @visitid and typee='Histology';"
            mystring = mystring & "select GROUP_CONCAT(labtestname) as labtest from lab_request where visitid = @visitid and typee='Microbiology';"
            mystring = mystring & "select GROUP_CONCAT(labtestname) as labtest from lab_request where visitid = @visitid and typee='Ultrasound';"
            ' Builds one display string per drug: dose 500, unit mg, route oral, frequency tds,
            ' duration 5 and unit2 days give "500 mg, oral (tds)  for 5 days", with two spaces
            ' before "for". MySQL CONCAT returns NULL if any part is NULL.
            mystring = mystring & "select concat(dose, ' ' , unit , ', ' , route , ' (' , frequency , ') ' , ' for ' , duration , ' ' , unit2) as treatment,drugname,instructions from treatment where visitid=@visitid;"
            mystring = mystring & "select namee,orderstatus,certainty from diagcon where visitid=@visitid and typee='Diagnosis';"
            mystring = mystring & "select namee,orderstatus,datee from diagcon where visitid=@visitid and typee='Condition';"
            ' Allergies are matched on reg_no, not visitid, so every allergy recorded for the
            ' patient is listed, whichever visit added it.
            mystring = mystring & "select allergy,reaction,severity,comment from allergy where reg_no=@reg_no"


            If MyConn2.State = ConnectionState.Closed Then
                MyConn2.Open()
            End If
            Dim myCommand = New MySqlCommand()
            myCommand.Connection = MyConn2
            ' Each parameter is bound once and shared by every statement in the batch that names
            ' it.
            myCommand.Parameters.AddWithValue("@reg_no", reg_no)
            myCommand.Parameters.AddWithValue("@visitid", visitid)

            myCommand.CommandText = mystring
            ' dr is a class-level reader. CloseConnection ties the connection's lifetime to it, so
            ' closing the reader also closes MyConn2.
            dr = myCommand.ExecuteReader(CommandBehavior.CloseConnection)
            ' Only the first vitals row is shown, with units appended as text: pulse 72 shows
            ' "72/min", and blood_sys 120 with blood_dia 80 shows "120/80".
            If dr.Read Then
                TextBox14.Text = dr.Item("pulse") & "/min"
                TextBox12.Text = dr.Item("temp") & "°C"
                TextBox13.Text = dr.Item("blood_sys") & "/" & dr.Item("blood_dia")
                TextBox9.Text = dr.Item("weight") & "kg"
                TextBox11.Text = dr.Item("height") & "cm"
                TextBox4.Text = dr.Item("bmi")
            End If
            ' Each NextResult runs whether or not the previous set had a row, which keeps the
            ' reader aligned with the statement order.
            dr.NextResult()
            If dr.Read() Then
                ComboBox1.Text = dr.Item("chiefcomplaint").ToString()
                ' NumericUpDown.Value throws ArgumentOutOfRangeException if set outside the
                ' control's Minimum and Maximum, so chiefyears is kept within them. A NULL, blank
                ' or non-numeric chiefyears leaves the control as it is.
                If IsNumeric(dr.Item("chiefyears")) Then
                    NumericUpDown1.Value = Math.Min(NumericUpDown1.Maximum, Math.Max(NumericUpDown1.Minimum, CDec(dr.Item("chiefyears"))))
                End If
                ComboBox2.Text = dr.Item("chiefperiod").ToString()
                TextBox1.Text = dr.Item("chiefnote").ToString()
                TextBox2.Text = dr.Item("historynote").ToString()
                TextBox3.Text = dr.Item("examnote").ToString()
                smoking_history = dr.Item("smoking_history").ToString()
                otherphysicalcheck = dr.Item("otherphysicalcheck").ToString()
            End If
            ' Each lab statement aggregates without GROUP BY, so MySQL returns exactly one row.
            ' labtest is NULL when the visit has no request of that type, and the local then stays
            ' empty.
            dr.NextResult()
            If dr.Read Then
                If IsDBNull(dr.Item("labtest")) Then

                Else
                    haematology = dr.Item("labtest")

                End If

            End If
            dr.NextResult()
            If dr.Read Then
                If IsDBNull(dr.Item("labtest")) Then

                Else
                    immunology = dr.Item("labtest")

                End If

            End If
            dr.NextResult()
            If dr.Read Then
                If IsDBNull(dr.Item("labtest")) Then

                Else
                    chemicalpathology = dr.Item("labtest")

                End If

            End If
            dr.NextResult()
            If dr.Read Then
                If IsDBNull(dr.Item("labtest")) Then

                Else
                    endo = dr.Item("labtest")

                End If

            End If
            dr.NextResult()
            If dr.Read Then
                If IsDBNull(dr.Item("labtest")) Then

                Else
                    histo = dr.Item("labtest")

                End If

            End If
            dr.NextResult()
            If dr.Read Then
                If IsDBNull(dr.Item("labtest")) Then

                Else
                    micro = dr.Item("labtest")

                End If

            End If
            dr.NextResult()
            If dr.Read Then
                If IsDBNull(dr.Item("labtest")) Then

                Else
                    ultra = dr.Item("labtest")

                End If

            End If
            dr.NextResult()
            ' Each treatment row becomes one ListView8 item, with the drug name first and the
            ' treatment and instructions as subitems; rows with a NULL drugname are skipped.
            While dr.Read
                If IsDBNull(dr.Item("drugname")) Then

                Else
                    Dim lv As New ListViewItem
                    lv = ListView8.Items.Add(dr.Item("drugname"))
                    lv.SubItems.Add(dr.Item("treatment"))
                    lv.SubItems.Add(dr.Item("instructions"))
                End If

            End While
            dr.NextResult()
            ' Diagnoses go to ListView9 as name, order status and certainty, one item per non-null
            ' name.
            While dr.Read
                If IsDBNull(dr.Item("namee")) Then

                Else
                    Dim lv As New ListViewItem
                    lv = ListView9.Items.Add(dr.Item("namee"))
                    lv.SubItems.Add(dr.Item("orderstatus"))
                    lv.SubItems.Add(dr.Item("certainty"))

                End If

            End While
            dr.NextResult()
            ' Conditions go to ListView10 in the same way, with their date in the last column.
            While dr.Read
                If IsDBNull(dr.Item("namee")) Then

                Else
                    Dim lv As New ListViewItem
                    lv = ListView10.Items.Add(dr.Item("namee"))
                    lv.SubItems.Add(dr.Item("orderstatus"))
                    lv.SubItems.Add(dr.Item("datee"))

                End If

            End While
            dr.NextResult()
            ' One ListView11 item per allergy, with reaction, severity and comment as subitems.
            While dr.Read
                If IsDBNull(dr.Item("allergy")) Then

                Else
                    Dim lv As New ListViewItem
                    lv = ListView11.Items.Add(dr.Item("allergy"))
                    lv.SubItems.Add(dr.Item("reaction"))
                    lv.SubItems.Add(dr.Item("severity"))
                    lv.SubItems.Add(dr.Item("comment"))

                End If

            End While
            ' Closing the reader also closes the connection through CloseConnection, so the later
            ' Close finds it already closed.
            dr.Close()
            myCommand.Dispose()
            MyConn2.Close()

            ' Only the exact values "Yes" and "No" select a radio button; any other value,
            ' including empty, leaves both as they were.
            If smoking_history = "Yes" Then
                RadioButton1.Checked = True
            ElseIf smoking_history = "No" Then
                RadioButton2.Checked = True
            End If
            ' The stored list is split on commas with no trimming, and a box is ticked only when
            ' its Text equals a piece exactly, case included. "Pallor,Jaundice" ticks the boxes
            ' titled Pallor and Jaundice, but "Pallor, Jaundice" yields " Jaundice" and misses
            ' that box.
            If String.IsNullOrWhiteSpace(otherphysicalcheck) = False Then
                Dim words As String() = otherphysicalcheck.Split(New Char() {","c})
                Dim word As String

                For Each word In words
                    ' The test uses the whole words array, so every pass of the outer loop gives
                    ' the same result; boxes whose text is not in the list are left unchanged.
                    For Each c As CheckBox In GroupBox1.Controls

                        If c.GetType.ToString.Equals("System.Windows.Forms.CheckBox") Then
                            Dim cbox As System.Windows.Forms.CheckBox
                            cbox = CType(c, CheckBox)

                            If words.Contains(cbox.Text) Then
                                cbox.Checked = True
                            Else


                            End If
                        End If
                    Next
                Next

            End If
            ' Worked case: haematology "FBC,ESR" with boxes FBC, ESR and PCV. Each pass ticks FBC
            ' and ESR, and the unmatched PCV box adds the current word, so this loop adds "FBC"
            ' and then "ESR" to ListView1. If every box in the panel matches a word, this loop
            ' adds nothing.
            If String.IsNullOrWhiteSpace(haematology) = False Then
                ' GROUP_CONCAT joins with a bare comma by default, so the split yields the test
                ' names as stored.
                Dim words As String() = haematology.Split(New Char() {","c})
                Dim word As String

                For Each word In words
                    For Each c As CheckBox In FlowLayoutPanel1.Controls

                        If c.GetType.ToString.Equals("System.Windows.Forms.CheckBox") Then
                            Dim cbox As System.Windows.Forms.CheckBox
                            cbox = CType(c, CheckBox)

                            If words.Contains(cbox.Text) Then
                                cbox.Checked = True
                            Else
                                Dim lv As ListViewItem
                                lv = ListView1.Items.Add(word)
                                lv.ImageIndex = 0
                                ' Running the dedupe after every add keeps each text in the list
                                ' at most once, but for the add a box's handler makes when it is
                                ' checked here, which the dedupe of every list below removes.
                                checkduplicate(ListView1)
                            End If
                        End If
                    Next
                Next

            End If
            ' Immunology repeats the haematology steps with FlowLayoutPanel2 and ListView2. The
            ' blocks below do the same for each remaining department, each with its own panel and
            ' list view.
            If String.IsNullOrWhiteSpace(immunology) = False Then
                Dim words As String() = immunology.Split(New Char() {","c})
                Dim word As String

                For Each word In words
                    For Each c As CheckBox In FlowLayoutPanel2.Controls

                        If c.GetType.ToString.Equals("System.Windows.Forms.CheckBox") Then
                            Dim cbox As System.Windows.Forms.CheckBox
                            cbox = CType(c, CheckBox)

                            If words.Contains(cbox.Text) Then
                                cbox.Checked = True
                            Else
                                Dim lv As ListViewItem
                                lv = ListView2.Items.Add(word)
                                lv.ImageIndex = 0
                                checkduplicate(ListView2)
                            End If
                        End If
                    Next
                Next

            End If
            If String.IsNullOrWhiteSpace(chemicalpathology) = False Then
                Dim words As String() = chemicalpathology.Split(New Char() {","c})
                Dim word As String

                For Each word In words
                    For Each c As CheckBox In FlowLayoutPanel3.Controls

                        If c.GetType.ToString.Equals("System.Windows.Forms.CheckBox") Then
                            Dim cbox As System.Windows.Forms.CheckBox
                            cbox = CType(c, CheckBox)

                            If words.Contains(cbox.Text) Then
                                cbox.Checked = True
                            Else
                                Dim lv As ListViewItem
                                lv = ListView3.Items.Add(word)
                                lv.ImageIndex = 0
                                checkduplicate(ListView3)
                            End If
                        End If
                    Next
                Next

            End If
            If String.IsNullOrWhiteSpace(endo) = False Then
                Dim words As String() = endo.Split(New Char() {","c})
                Dim word As String

                For Each word In words
                    For Each c As CheckBox In FlowLayoutPanel4.Controls

                        If c.GetType.ToString.Equals("System.Windows.Forms.CheckBox") Then
                            Dim cbox As System.Windows.Forms.CheckBox
                            cbox = CType(c, CheckBox)

                            If words.Contains(cbox.Text) Then
                                cbox.Checked = True
                            Else
                                Dim lv As ListViewItem
                                lv = ListView4.Items.Add(word)
                                lv.ImageIndex = 0
                                checkduplicate(ListView4)
                            End If
                        End If
                    Next
                Next

            End If
            If String.IsNullOrWhiteSpace(histo) = False Then
                Dim words As String() = histo.Split(New Char() {","c})
                Dim word As String

                For Each word In words
                    For Each c As CheckBox In FlowLayoutPanel5.Controls

                        If c.GetType.ToString.Equals("System.Windows.Forms.CheckBox") Then
                            Dim cbox As System.Windows.Forms.CheckBox
                            cbox = CType(c, CheckBox)

                            If words.Contains(cbox.Text) Then
                                cbox.Checked = True
                            Else
                                Dim lv As ListViewItem
                                lv = ListView5.Items.Add(word)
                                lv.ImageIndex = 0
                                checkduplicate(ListView5)
                            End If
                        End If
                    Next
                Next

            End If
            If String.IsNullOrWhiteSpace(micro) = False Then
                Dim words As String() = micro.Split(New Char() {","c})
                Dim word As String

                For Each word In words
                    For Each c As CheckBox In FlowLayoutPanel6.Controls

                        If c.GetType.ToString.Equals("System.Windows.Forms.CheckBox") Then
                            Dim cbox As System.Windows.Forms.CheckBox
                            cbox = CType(c, CheckBox)

                            If words.Contains(cbox.Text) Then
                                cbox.Checked = True
                            Else
                                Dim lv As ListViewItem
                                lv = ListView6.Items.Add(word)
                                lv.ImageIndex = 0
                                checkduplicate(ListView6)
                            End If
                        End If
                    Next
                Next

            End If
            ' Ultrasound uses FlowLayoutPanel7 and ListView7.
            If String.IsNullOrWhiteSpace(ultra) = False Then
                Dim words As String() = ultra.Split(New Char() {","c})
                Dim word As String

                For Each word In words
                    For Each c As CheckBox In FlowLayoutPanel7.Controls

                        If c.GetType.ToString.Equals("System.Windows.Forms.CheckBox") Then
                            Dim cbox As System.Windows.Forms.CheckBox
                            cbox = CType(c, CheckBox)

                            If words.Contains(cbox.Text) Then
                                cbox.Checked = True
                            Else
                                Dim lv As ListViewItem
                                lv = ListView7.Items.Add(word)
                                lv.ImageIndex = 0
                                checkduplicate(ListView7)
                            End If
                        End If
                    Next
                Next

            End If
            ' Only the seven lab list views are deduplicated. ListView8 to ListView11 hold one
            ' item per database row and are not passed here.
            For Each listed As ListView In {ListView1, ListView2, ListView3, ListView4, ListView5, ListView6, ListView7}
                checkduplicate(listed)
            Next
            SplashScreenManager.CloseForm(False)
        Catch ex As MySqlException
            ' Only MySqlException is handled here: the wait form is closed and the full exception
            ' text is shown.
            SplashScreenManager.CloseForm(False)
            MsgBox(ex.ToString())
        Finally
            ' dr belongs to the class, so it is closed here on any exit from the Try if it is
            ' still open, which also closes its connection.
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Removes later items whose Text repeats that of an earlier item in the given list view,
    ''' keeping the first of each.
    ''' </summary>
    Sub checkduplicate(ByVal listviewme As ListView)
        ' The list view's own items, so removals through it change the control directly.
        Dim its As ListView.ListViewItemCollection = listviewme.Items
        ' Compares on item Text (subitem index 0); the returned collection is the same object as
        ' its.
        Dim dedupeditems = RemoveListViewDuplicates(its, 0)
    End Sub
    ''' <summary>
    ''' Groups Items by the text of subitem SubitemCompare, where 0 means the item's own Text, and
    ''' removes every member of each group except the first. Comparison uses default case-sensitive
    ''' string equality. A nonzero SubitemCompare needs every item to have more subitems than that
    ''' index.
    ''' </summary>
    Private Function RemoveListViewDuplicates(
        ByVal Items As ListView.ListViewItemCollection, ByVal SubitemCompare As Integer) _
        As ListView.ListViewItemCollection
        ' Grouping keeps the collection's order within each group, so Skip(1) leaves the earliest
        ' item. For items A, B, A, C, A, the A group has three members; the second and third are
        ' selected, and the list becomes A, B, C.
        Dim Dupes = (From I In Items.Cast(Of ListViewItem)
                     Group By Text = If(SubitemCompare = 0,
                    I.Text, I.SubItems(SubitemCompare).Text) Into G = Group
                     Where G.Count > 1
                     Select G).SelectMany(Function(Z As IEnumerable(Of ListViewItem)) Z.Skip(1))
        ' ToArray takes a snapshot first, so removing items does not change the collection while
        ' the query is still enumerating it.
        For Each LI In Dupes.ToArray
            Items.Remove(LI)
        Next
        ' Returns the same collection it was given, now without the duplicates.
        Return Items
    End Function
End Class
