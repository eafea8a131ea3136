' Edits one inventory item and records the change as a stock adjustment. Changing the item code in
' ComboBox1 loads that row into the controls and keeps its old values in fields. The save button
' checks that the product name is not taken by another item and that stock will not go below zero,
' then calls saveupdate. saveupdate changes the inventory row, and stockupdates_made logs old
' against new values, posts two journal entries, clears the form and closes it. Closing the form
' refreshes and reselects the item in pharmacy_main's list.
Imports MySql.Data.MySqlClient
Public Class update_Stock_Info

    ''' <summary>
    ''' This connection is created in ComboBox1_TextChanged and used again by stockupdates_made, so
    ''' an item lookup has to run before a save can log its audit row.
    ''' </summary>
    Dim mysqlconn As MySqlConnection
    Dim sqlstr As String
    Dim sql As String
    Dim cmd As MySqlCommand
    Dim dr As MySqlDataReader
    Dim role As String
    ''' <summary>
    ''' These hold the raw values read at lookup time, before any edit, and stockupdates_made writes
    ''' them to the old-value columns of stockupdates.
    ''' </summary>
    Dim productnamee, genericname, uom, qty, costprice, sellingprice, stockvalue As String

    Public Sub saveupdate(ByVal whatyoudoing As String)

        Dim command As New MySqlCommand
        Dim mydate As DateTime = Now
        Dim dateformat As String = mydate.ToString("yyyy-MM-dd")
        Dim expiringdate As String
        Dim mydate_formatted As String = mydate.ToString("yyyy-MM-dd")
        Dim mysqlconn As New MySqlConnection
        mysqlconn.ConnectionString = connection_module.connection
        Dim reorderlevel As Integer = 0
        Dim i As Integer = 0
        ' The expiry is stored as text holding month and two-digit year, or "n/a" when the picker
        ' is unchecked. ComboBox1_TextChanged reads both forms back.
        If DateTimePicker1.Checked = True Then
            expiringdate = DateTimePicker1.Value.ToString("MM/yy")
        Else
            expiringdate = "n/a"
        End If


        Dim managestock As New MySqlCommand
        Try
            With managestock

                ' The chosen radio button sets the sign of the stock movement: RadioButton1 adds
                ' and RadioButton2 subtracts. The rest of the statement is the same for both.
                If RadioButton1.Checked = True Then
                    .CommandText = "update inventory set genericname=@genericname,productname=@productname,uom=@uom,qty=qty+@qty,costprice=@costprice,critical=@critical,minilevel=@minilevel,maxlevel=@maxlevel,barcode=@barcode,reorderlevel=@reorderlevel,sellingprice=@sellingprice,dateupdated=@dateupdated,updatedby=@updatedby,productcategory=@productcategory,expiringdate=@expiringdate where itemcode = @itemcode;update sales set productname = @productname where productname = @productname1;update stocktrail set productname = @productname where productname = @productname1"
                ElseIf RadioButton2.Checked = True Then
                    .CommandText = "update inventory set genericname=@genericname,productname=@productname,uom=@uom,qty=qty-@qty,costprice=@costprice,critical=@critical,minilevel=@minilevel,maxlevel=@maxlevel,barcode=@barcode,reorderlevel=@reorderlevel,sellingprice=@sellingprice,dateupdated=@dateupdated,updatedby=@updatedby,productcategory=@productcategory,expiringdate=@expiringdate where itemcode = @itemcode;update sales set productname = @productname where productname = @productname1;update stocktrail set productname = @productname where productname = @productname1"
                End If
                .Connection = mysqlconn
                .CommandType = CommandType.Text
                .Parameters.AddWithValue("@itemcode", ComboBox1.Text)
                .Parameters.AddWithValue("@productname", ComboBox2.Text.Trim(charsToTrim))
                ' @productname1 is the product name as loaded, not as edited. This lets the sales
                ' and stocktrail statements find the old rows after a rename.
                .Parameters.AddWithValue("@productname1", tempproductname)
                .Parameters.AddWithValue("@genericname", ComboBox3.Text.Trim(charsToTrim)) ''generic
                .Parameters.AddWithValue("@barcode", MetroTextBox6.Text) ''barcode
                .Parameters.AddWithValue("@uom", ComboBox7.Text.Trim(charsToTrim))
                .Parameters.AddWithValue("@costprice", NumericUpDown5.Value)
                .Parameters.AddWithValue("@productcategory", ComboBox4.Text.Trim(charsToTrim))
                .Parameters.AddWithValue("@sellingprice", NumericUpDown6.Value)
                .Parameters.AddWithValue("@minilevel", NumericUpDown2.Text)
                .Parameters.AddWithValue("@maxlevel", NumericUpDown3.Text)
                .Parameters.AddWithValue("@reorderlevel", NumericUpDown1.Text)
                ' Critical is stored as the text "Yes" or "No", matching what
                ' ComboBox1_TextChanged compares when it reloads the row.
                If MetroRadioButton1.Checked = True Then
                    .Parameters.AddWithValue("@critical", "Yes")
                ElseIf MetroRadioButton2.Checked = True Then
                    .Parameters.AddWithValue("@critical", "No")
                End If
                ' Uses a 12-hour clock with an AM/PM marker, unlike the date-only strings prepared
                ' above.
                .Parameters.AddWithValue("@dateupdated", mydate.ToString("yyyy-MM-dd hh:mm:ss tt"))
                .Parameters.AddWithValue("@updatedby", currentlyloggedInusername)
                .Parameters.AddWithValue("@qty", NumericUpDown4.Value)
                .Parameters.AddWithValue("@expiringdate", expiringdate)
            End With
            Try
                If mysqlconn.State = ConnectionState.Closed Then
                    mysqlconn.Open()
                End If

                ' On a MySqlException the message box is shown and stockupdates_made is skipped,
                ' so nothing is logged or journaled and the form stays open for another try.
                managestock.ExecuteNonQuery()

                mysqlconn.Close()
                stockupdates_made()
            Catch myerror As MySqlException
                MsgBox(myerror.ToString)
            Finally
                mysqlconn.Close()
            End Try
        Finally
            If Not managestock Is Nothing Then
                managestock.Dispose()
            End If
        End Try

    End Sub
    ''' <summary>
    ''' Runs after a successful inventory update. It first inserts an audit row pairing the edited
    ''' values with the values captured at lookup, then posts journal entries for the stock value
    ''' moved. Last it clears the inputs and closes the form, which fires the FormClosed refresh. It
    ''' uses the class-level connection set up by ComboBox1_TextChanged.
    ''' </summary>
    Public Sub stockupdates_made()
        Dim command As New MySqlCommand
        Dim mydate As DateTime = Now
        Dim mydate_formatted As String = mydate.ToString("yyyy-MM-dd hh:mm tt")
        Dim saveupdate As New MySqlCommand
        Try
            With saveupdate
                'other columns goes here as the table increases
                .CommandText = "INSERT INTO stockupdates (genericname,productName,uom,qty,costprice,sellingprice,oldgenericname,oldProductName,olduom,oldqty,oldcostprice,oldsellingprice,dateupdated,updatedby,status,productcategory) values (@genericname,@productName,@uom,@qty,@costprice,@sellingprice,@oldgenericname,@oldProductName,@olduom,@oldqty,@oldcostprice,@oldsellingprice,@dateupdated,@updatedby,@status,@productcategory)"
                .Connection = mysqlconn
                .CommandType = CommandType.Text
                .Parameters.AddWithValue("@productname", ComboBox2.Text.Trim(charsToTrim))
                .Parameters.AddWithValue("@genericname", ComboBox3.Text.Trim(charsToTrim))
                .Parameters.AddWithValue("@qty", NumericUpDown4.Value)
                .Parameters.AddWithValue("@costprice", NumericUpDown5.Value)
                .Parameters.AddWithValue("@sellingprice", NumericUpDown6.Value)
                .Parameters.AddWithValue("@uom", ComboBox7.Text.Trim(charsToTrim))
                ' The old-value parameters come from the fields filled at lookup time, so they
                ' show the row as it was before this save.
                .Parameters.AddWithValue("@oldproductname", productnamee)
                .Parameters.AddWithValue("@oldgenericname", genericname)
                .Parameters.AddWithValue("@oldqty", qty)
                .Parameters.AddWithValue("@oldcostprice", costprice)
                .Parameters.AddWithValue("@productcategory", ComboBox4.Text.Trim(charsToTrim))
                .Parameters.AddWithValue("@oldsellingprice", sellingprice)
                .Parameters.AddWithValue("@olduom", uom)
                .Parameters.AddWithValue("@dateupdated", mydate.ToString("yyyy-MM-dd hh:mm:ss tt"))
                .Parameters.AddWithValue("@updatedby", currentlyloggedInusername)
                ' Status stores the radio button's caption, so the log reads as "Adjusting In" or
                ' "Adjusting Out" in whatever text the buttons show.
                If RadioButton1.Checked = True Then
                    .Parameters.AddWithValue("@status", RadioButton1.Text)
                ElseIf RadioButton2.Checked = True Then
                    .Parameters.AddWithValue("@status", RadioButton2.Text)
                End If

            End With
            Try
                If mysqlconn.State = ConnectionState.Closed Then
                    mysqlconn.Open()
                End If
                saveupdate.ExecuteNonQuery()

            Catch myerror As MySqlException
                MsgBox(myerror.ToString)
            Finally
                mysqlconn.Close()
            End Try
        Finally
            If Not saveupdate Is Nothing Then
                saveupdate.Dispose()
            End If
        End Try


        ' Posting happens only for a nonzero quantity. The amount is quantity times cost price: 5
        ' units at 20 gives 100. The two calls share a reference made of a prefix ("SA" in, "SD"
        ' out) plus the current time, so they can be matched. The amount goes in opposite numeric
        ' positions for the ComboBox5 and ComboBox6 accounts, which the CheckedChanged handler
        ' pre-fills for each direction.
        If RadioButton1.Checked = True And NumericUpDown4.Value > 0 Then
            post_to_journal(Date.Now.ToString("MM/dd/yyyy"), "General Journal", "SA" & Date.Now.ToString("ddMMyyyyhhmmss"), ComboBox5.Text, 0, NumericUpDown4.Value * NumericUpDown5.Value, "Receiving Stock", currentlyloggedInusername)
            post_to_journal(Date.Now.ToString("MM/dd/yyyy"), "General Journal", "SA" & Date.Now.ToString("ddMMyyyyhhmmss"), ComboBox6.Text, NumericUpDown4.Value * NumericUpDown5.Value, 0, "Receiving Stock", currentlyloggedInusername)

        ElseIf RadioButton2.Checked = True And NumericUpDown4.Value > 0 Then
            post_to_journal(Date.Now.ToString("MM/dd/yyyy"), "General Journal", "SD" & Date.Now.ToString("ddMMyyyyhhmmss"), ComboBox5.Text, 0, NumericUpDown4.Value * NumericUpDown5.Value, "Stock Deduction", currentlyloggedInusername)
            post_to_journal(Date.Now.ToString("MM/dd/yyyy"), "General Journal", "SD" & Date.Now.ToString("ddMMyyyyhhmmss"), ComboBox6.Text, NumericUpDown4.Value * NumericUpDown5.Value, 0, "Stock Deduction", currentlyloggedInusername)
        End If

        ' Clearing ComboBox1 fires its TextChanged lookup with an empty item code. No row normally
        ' matches, so the other controls are reset here by hand.
        ComboBox1.Text = ""
        ComboBox2.Text = ""
        ComboBox3.Text = ""
        ComboBox4.Text = ""
        ComboBox7.Text = ""
        MetroTextBox6.Text = ""
        NumericUpDown1.Value = 0
        NumericUpDown2.Value = 0
        NumericUpDown3.Value = 0
        NumericUpDown4.Value = 0
        NumericUpDown5.Value = 0
        NumericUpDown6.Value = 0
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs a lookup on every change to the item code text, including each keystroke. When a row
    ''' matches, it fills the edit controls, the old-value fields and tempproductname. When nothing
    ''' matches, all of these keep their previous contents. It also replaces the class-level
    ''' connection that stockupdates_made later uses.
    ''' </summary>
    Private Sub ComboBox1_TextChanged(sender As Object, e As EventArgs) Handles ComboBox1.TextChanged
        Dim dr As MySqlDataReader = Nothing
        Try
            Dim cmd As MySqlCommand
            Dim qrystring As String
            Dim critic As String = ""

            mysqlconn = New MySqlConnection
            mysqlconn.ConnectionString = connection_module.connection
            If mysqlconn.State = ConnectionState.Closed Then mysqlconn.Open()
            qrystring = "select * from inventory where itemcode=@itemcode"
            cmd = New MySqlCommand
            cmd.CommandText = qrystring
            cmd.Parameters.AddWithValue("@itemcode", ComboBox1.Text)
            cmd.Connection = mysqlconn
            dr = cmd.ExecuteReader
            If dr.Read Then
                ComboBox2.Text = dr.Item("productname").Trim(charsToTrim)
                ' tempproductname keeps the untrimmed stored name, so the rename statements in
                ' saveupdate compare against the exact value in the database.
                tempproductname = dr.Item("productname")
                productnamee = dr.Item("productname")
                genericname = dr.Item("genericname")
                uom = dr.Item("uom")
                qty = dr.Item("qty")
                costprice = dr.Item("costprice")
                sellingprice = dr.Item("sellingprice")
                ComboBox4.Text = dr.Item("productcategory").Trim(charsToTrim)
                ComboBox3.Text = dr.Item("genericname").Trim(charsToTrim)
                ComboBox7.Text = dr.Item("uom").Trim(charsToTrim)
                MetroTextBox6.Text = dr.Item("barcode")
                NumericUpDown1.Value = dr.Item("reorderlevel")
                NumericUpDown2.Value = dr.Item("minilevel")
                NumericUpDown3.Value = dr.Item("maxlevel")
                NumericUpDown5.Value = dr.Item("costprice")
                NumericUpDown6.Value = dr.Item("sellingprice")
                critic = dr.Item("critical")
                ' Either case of "n/a" unchecks the picker. Any other text is parsed as
                ' month/two-digit year with the invariant culture, and text in another shape
                ' throws and reaches the Catch below.
                If dr.Item("expiringdate") = "n/a" Or dr.Item("expiringdate") = "N/A" Then
                    DateTimePicker1.Checked = False
                Else
                    DateTimePicker1.Checked = True
                    DateTimePicker1.Value = DateTime.ParseExact(dr.Item("expiringdate"), "MM/yy", System.Globalization.CultureInfo.InvariantCulture)
                End If
            End If
            mysqlconn.Close()
            dr.Close()
            ' The critical radio buttons are set only after the reader is closed. A value other
            ' than "Yes" or "No" leaves both as they were.
            If critic = "Yes" Then
                MetroRadioButton1.Checked = True
            ElseIf critic = "No" Then
                MetroRadioButton2.Checked = True
            End If

        Catch ex As Exception
            If dr IsNot Nothing Then dr.Close()
            mysqlconn.Close()
            MsgBox(ex.ToString)
        End Try
    End Sub
    Public Delegate Sub FunctionCallauto(ByVal param As Object, ByVal p1 As Object, ByVal p2 As Object)


    ''' <summary>
    ''' Save handler. It reads two result sets: the item that already uses the typed product name,
    ''' and the item with the typed item code. The save is blocked only when the name belongs to a
    ''' different item code and that item's name differs from the typed one. For example, with code
    ''' A named "X", typing the name "Y" owned by code B is refused, while keeping "X" is allowed.
    ''' </summary>
    Private Sub ITalk_Button_11_Click(sender As Object, e As EventArgs) Handles ITalk_Button_11.Click
        Dim alreadyapprpvedcheck As String = ""
        Dim message As String = ""
        Dim checkstoragename As String = ""
        Dim checkproductname As String = ""
        Dim cmd As MySqlCommand
        Dim mysqlconn As MySqlConnection
        Dim sql As String
        mysqlconn = New MySqlConnection
        mysqlconn.ConnectionString = connection_module.connection
        If mysqlconn.State = ConnectionState.Closed Then
            mysqlconn.Open()
        End If
        sql = "select itemcode,productname from inventory where productname = @productname;select itemcode,productname from inventory where itemcode = @itemcode"
        cmd = New MySqlCommand
        cmd.CommandText = sql
        cmd.Parameters.AddWithValue("@productname", ComboBox2.Text.Trim(charsToTrim))
        cmd.Parameters.AddWithValue("@itemcode", ComboBox1.Text)
        cmd.Connection = mysqlconn
        dr = cmd.ExecuteReader
        If dr.Read Then
            message = dr.Item("itemcode")
            checkproductname = dr.Item("productname")
        End If
        dr.NextResult()
        If dr.Read Then
            checkstoragename = dr.Item("itemcode")
            alreadyapprpvedcheck = dr.Item("productname")
        End If
        dr.Close()
        mysqlconn.Close()
        If message <> "" And message <> checkstoragename And alreadyapprpvedcheck <> checkproductname Then
            MsgBox("Product name already exists", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "")
            Exit Sub
        End If
        ' For an outward adjustment, pickqty must cover the amount. With pickqty 10, taking out 12
        ' gives -2 and is refused, while taking out 10 leaves 0 and is allowed.
        If RadioButton2.Checked = True Then
            If pickqty - NumericUpDown4.Value < 0 Then
                MsgBox("Adjusting Out will make the total a negative", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "")
            Else
                saveupdate("")
            End If
        Else
            saveupdate("")
        End If


    End Sub

    ''' <summary>
    ''' Closes without saving. FormClosed still refreshes the main list.
    ''' </summary>
    Private Sub ITalk_Button_12_Click(sender As Object, e As EventArgs) Handles ITalk_Button_12.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reloads the main window's store and product lists, then reselects and scrolls to the row at
    ''' indexselected. Any exception here is ignored so that closing always completes.
    ''' </summary>
    Private Sub update_Stock_Info_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            pharmacy_main.loadstores2_withoutsplash()
            pharmacy_main.populateproduct()
            pharmacy_main.inventory_list.Items.Item(indexselected).Selected = True
            pharmacy_main.inventory_list.Items(indexselected).EnsureVisible()
            pharmacy_main.inventory_list.Select()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub update_Stock_Info_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' pickqty is set from outside before the form is used. It is the stock on hand that the
    ''' outward check in the save handler compares against.
    ''' </summary>
    Public pickqty As Integer
    Dim tempproductname As String
    ''' <summary>
    ''' Fills both account combos from the code column of accountdt, adding again each time the form
    ''' is shown. Checking RadioButton1 raises CheckedChanged, unless it was already checked, which
    ''' sets the default account pair for an inward adjustment.
    ''' </summary>
    Private Sub update_Stock_Info_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        For Each row As DataRow In accountdt.Rows
            ComboBox5.Items.Add(row.Item("code"))
            ComboBox6.Items.Add(row.Item("code"))
        Next
        RadioButton1.Checked = True
    End Sub


    ''' <summary>
    ''' Handles both radio buttons. It picks the account pair from the sender's caption alone, not
    ''' from whether that button became checked, and a caption matching neither text leaves the
    ''' combos unchanged.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged, RadioButton2.CheckedChanged
        Dim status As String = sender.text.ToString
        If status = "Adjusting In" Then
            ComboBox5.Text = "000002-INVENTORY ACCOUNT"
            ComboBox6.Text = "000001-CASH ACCOUNT"
        ElseIf status = "Adjusting Out" Then

            ComboBox5.Text = "000008-STOCK UPDATE DEDUCTIONS"
            ComboBox6.Text = "000002-INVENTORY ACCOUNT"
        End If
    End Sub
End Class
