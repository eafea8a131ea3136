' Adds a row to, or updates the focused row of, the checkout list on the form held in the selected
' tab of multi_new_countersales. On load it finds that form's list view and total controls by name
' and keeps them in untyped fields. The Add/Update button and Enter in the quantity box both go
' through addtolist, which validates the input and then appends or rewrites a row before closing.
' On closing, the rows are renumbered and the totals are recomputed, then EVENTNAME reports
' "multi_counter". The pin button flips the item's pinned flag in the inventory table and raises
' "refresh_pin".
Imports MySql.Data.MySqlClient

Public Class multi_popcounterchange
    Dim mysqlconn As MySqlConnection
    Dim sqlstr As String
    Dim sql As String
    Dim cmd As MySqlCommand
    Dim dr As MySqlDataReader
    ''' <summary>
    ''' Never assigned in this class; its current value goes into column 6 of each row that summit_l
    ''' adds.
    ''' </summary>
    Public Shared costcp As Decimal
    Public Shared expiring As String

    Public Event EVENTNAME(ByVal sender As Object, ByVal ValueToReturn As String)

    Private Sub multi_popcounterchange_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' FormClosing runs before this, so listeners see totals that are already recomputed.
        RaiseEvent EVENTNAME(Me, "multi_counter")
    End Sub

    Private Sub popcounterchange_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NumericUpDown4.Focus()
        ' Selecting the whole text lets typing replace the old quantity.
        NumericUpDown4.Select(0, NumericUpDown4.Text.Length)
        NumericUpDown1.Enabled = False
        Me.KeyPreview = True
        With multi_new_countersales
            ' The selected tab's Tag must hold a Form that contains these named controls;
            ' otherwise TryCast yields Nothing and .Controls throws.
            oObjlistview1 = TryCast(.TabControl1.SelectedTab.Tag, Form).Controls.Find("ITalk_Listview1", True).FirstOrDefault
            oObjlabel2 = TryCast(.TabControl1.SelectedTab.Tag, Form).Controls.Find("label2", True).FirstOrDefault
            oObjtextbox1 = TryCast(.TabControl1.SelectedTab.Tag, Form).Controls.Find("TextBox1", True).FirstOrDefault
            oObjtextbox3 = TryCast(.TabControl1.SelectedTab.Tag, Form).Controls.Find("TextBox3", True).FirstOrDefault
            oObjtextbox2 = TryCast(.TabControl1.SelectedTab.Tag, Form).Controls.Find("TextBox2", True).FirstOrDefault
            oObjlabel2 = TryCast(.TabControl1.SelectedTab.Tag, Form).Controls.Find("Label2", True).FirstOrDefault
            oObjtextbox4 = TryCast(.TabControl1.SelectedTab.Tag, Form).Controls.Find("TextBox4", True).FirstOrDefault
            oObjtextbox8 = TryCast(.TabControl1.SelectedTab.Tag, Form).Controls.Find("TextBox8", True).FirstOrDefault
        End With
    End Sub
    ''' <summary>
    ''' Declared without a type, so these are Object and every member call on them is late-bound.
    ''' </summary>
    Dim oObjlistview1, oObjtextbox8, oObjtextbox4, oObjtextbox2, oObjlabel2, oObjtextbox3, oObjtextbox1
    Private Sub popcounterchange_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim af As Integer = 1
        Dim w As Decimal = 0
        ' Example: subtotals 100, 50 and 25 give w = 175. With TextBox4 = "10", Label2 shows
        ' 157.5, and with TextBox2 = "200", TextBox3 shows -42.5.
        For n = 0 To oObjlistview1.Items.Count - 1
            oObjlistview1.Items(n).SubItems(0).Text = af
            w += Convert.ToDecimal(oObjlistview1.Items(n).SubItems(5).Text)
            af += 1
            ' Tints rows at indices 0, 3, 6 and so on; other rows keep whatever colour they
            ' already had.
            If n Mod 3 = 0 Then
                oObjlistview1.Items(n).BackColor = Color.AliceBlue
            End If
        Next
        oObjtextbox8.Text = w
        If String.IsNullOrWhiteSpace(oObjtextbox4.Text) Then
            oObjlabel2.Text = w
        Else
            ' TextBox4 is read as a percentage taken off the total.
            w -= Convert.ToDecimal(oObjtextbox4.Text) * w / 100
            oObjlabel2.Text = w
        End If

        If Not String.IsNullOrWhiteSpace(oObjtextbox2.Text) Then
            oObjtextbox3.Text = w - Convert.ToDecimal(oObjtextbox2.Text)
        End If

        oObjtextbox1.Text = oObjlistview1.Items.Count
    End Sub
    Private Sub popcounterchange_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If

    End Sub
    Public Sub summit_l()
        Dim x As Integer = 0, y As Integer = 0


        ' NumericUpDown1, disabled on load, holds the stock limit that the quantity is checked
        ' against.
        If NumericUpDown4.Value > NumericUpDown1.Value Then
            MsgBox("Quantity exceeds what is in stock")
            Exit Sub
        End If


        For Each xx As ListViewItem In oObjlistview1.Items
            ' Column 7 is added as "" below, so for rows added here this amounts to column 1
            ' equalling MetroTextBox1.
            If MetroTextBox1.Text & "_" = xx.SubItems(1).Text & "_" & xx.SubItems(7).Text Then
                x += 1
            End If
        Next
        If x > 0 Then
            MsgBox("This item already exist in the checkout list, you can update or delete the record form the list", MsgBoxStyle.Exclamation, "Quantity Check")
            Exit Sub
        End If
        Try
            Dim itm As New ListViewItem
            ' Column layout: 0 row number, 1 item, 2 qty, 3 UOM, 4 price, 5 subtotal (summed on
            ' closing), 6 costcp, 7 empty.
            itm = oObjlistview1.Items.Add(oObjlistview1.Items.Count + 1)
            itm.SubItems.Add(MetroTextBox1.Text)
            itm.SubItems.Add(NumericUpDown4.Value) 'qty
            itm.SubItems.Add(MetroTextBox3.Text) 'UOM
            itm.SubItems.Add(NumericUpDown5.Value) 'price
            itm.SubItems.Add(NumericUpDown5.Value * NumericUpDown4.Value) 'subtotal
            itm.SubItems.Add(costcp)
            itm.SubItems.Add("")

            Me.Close()
        Catch myerror As System.Net.WebException
            MessageBox.Show("Error: " & myerror.ToString())
        End Try

    End Sub

    Private Sub ITalk_Button_21_Click(sender As Object, e As EventArgs) Handles ITalk_Button_21.Click
        addtolist()
    End Sub
    Public Sub summit_l_update()

        Dim x As Integer = 0, y As Integer = 0

        If NumericUpDown4.Value > NumericUpDown1.Value Then
            MsgBox("Quantity exceeds what is in stock")
            Exit Sub
        End If

        ' Uses FocusedItem, so a row must have focus; columns 0, 1, 6 and 7 are left unchanged.
        oObjlistview1.FocusedItem.SubItems(2).Text = NumericUpDown4.Value
        oObjlistview1.FocusedItem.SubItems(3).Text = MetroTextBox3.Text
        oObjlistview1.FocusedItem.SubItems(4).Text = NumericUpDown5.Value
        oObjlistview1.FocusedItem.SubItems(5).Text = NumericUpDown5.Value * NumericUpDown4.Value
        Me.Close()
    End Sub

    Private Sub NumericUpDown4_KeyDown(sender As Object, e As KeyEventArgs) Handles NumericUpDown4.KeyDown
        If e.KeyCode = Keys.Enter Then
            addtolist()
        End If

    End Sub
    Public Sub addtolist()

        ' If either box is blank, nothing happens and no message is shown. Or evaluates both
        ' tests.
        If String.IsNullOrWhiteSpace(MetroTextBox4.Text) Or String.IsNullOrWhiteSpace(MetroTextBox1.Text) Then
            Exit Sub
        End If
        ' The button caption picks the mode; any caption other than "Add" or "Update" does
        ' nothing.
        If ITalk_Button_21.Text = "Add" Then
            If NumericUpDown4.Value = Decimal.Zero Then
                MsgBox("Quantity cannot be Zero(0)", MsgBoxStyle.Exclamation, "Quantity Check !")
                Exit Sub
            End If
            Call summit_l()
        ElseIf ITalk_Button_21.Text = "Update" Then
            If NumericUpDown4.Value = Decimal.Zero Then
                MsgBox("Quantity cannot be Zero(0)", MsgBoxStyle.Exclamation, "Quantity Check !")
                Exit Sub
            End If
            Call summit_l_update()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The caption records the current pin state, and both branches run an UPDATE with @value
        ' bound to the item code in MetroTextBox4.
        If Button1.Text = "UnPin Item" Then
            deletefromdatabasetable("update inventory set pinned = '' where itemcode = @value", MetroTextBox4.Text)
            showpinneditems()
            Button1.BackColor = Color.WhiteSmoke
            Button1.Text = "+ Pin Item"
        Else
            deletefromdatabasetable("update inventory set pinned = 'Yes' where itemcode = @value", MetroTextBox4.Text)
            showpinneditems()
            Button1.BackColor = Color.Green
            Button1.Text = "UnPin Item"
        End If
        RaiseEvent EVENTNAME(Me, "refresh_pin") 'raise the refresh_pin event here
    End Sub
End Class
