' Shows one product's stock history in a list view, loaded on a background worker. When the form
' is shown, the text of Label1 is passed as the product name to the worker. The worker clears the
' list on the UI thread, then opens a MySQL connection and runs a two-statement query. The rows
' are added on the UI thread through Invoke. A final pass turns "Updating" rows into in or out
' amounts and colours each status cell. The Finally block closes the reader, the command and the
' connection, and any error is shown when the worker completes.
Imports MySql.Data.MySqlClient
Imports MySql.Data

Public Class stock_trail_product
    ''' <summary>
    ''' Only this connection field is used by DoWork; the cmd, dr and sql fields below are hidden
    ''' there by locals of the same names.
    ''' </summary>
    Dim mysqlconn As MySqlConnection
    Dim sqlstr As String
    Dim sql As String
    Dim cmd As MySqlCommand
    Dim dr As MySqlDataReader

    ''' <summary>
    ''' VB's relaxed delegate conversion lets the parameterless clearlistview3 bind to this
    ''' delegate, so the argument passed with it is dropped.
    ''' </summary>
    Public Delegate Sub FunctionCall(ByVal param As Object)

    Private Sub stock_trail_product_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub stockmanualupdates_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles stockmanualupdates.DoWork
        Dim entity As String = ""
        Dim cmd As MySqlCommand = Nothing
        Dim dr As MySqlDataReader = Nothing
        Dim sql As String

        ' The list is cleared before the connection opens, so old rows are gone even if the query
        ' fails.
        Invoke(New FunctionCall(AddressOf clearlistview3), New Object() _
                    {entity})
        mysqlconn = New MySqlConnection
        mysqlconn.ConnectionString = connection
        Try
        mysqlconn.Open()
        ' The first result holds the stock update and stock trail rows in date order. The second
        ' result holds one "Total Sold Out" row for the product; the sold total is a derived table,
        ' so no shared or session table is left behind.
        sql = "select productname,genericname,qty,costprice,sellingprice,status,updatedby as adjustedby,dateupdated as dateadded,oldqty from stockupdates where productname=@productname union select productname,genericname,qty,costprice,sellingprice,'Adjusting In' as status,addedby as adjustedby,dateadded,'' as oldqty from stocktrail where productname=@productname GROUP BY dateadded ORDER BY str_to_date(dateadded,'%Y-%m-%d %h:%i:%s %p') ASC;select * from ((select a.productname,a.genericname,b.QTYSOLD,a.costprice,a.sellingprice,'Total Sold Out' as status,'Sales Person' as adjustedby,'N/A' as dateadded,'' as oldqty from inventory a,(select productname as PRODNAME,sum(Qty) as QTYSOLD from (SELECT productname, SUM(Qty) Qty FROM sales where productname = @productname GROUP BY productname) as a GROUP BY productname) b where a.productname = b.PRODNAME GROUP BY a.productname)) as x order by productname"
        cmd = New MySqlCommand(sql, mysqlconn)
        ' Both statements use the same @productname value, which is the Label1 text passed in by
        ' the Shown handler.
        cmd.Parameters.AddWithValue("@productname", CStr(e.Argument))
        dr = cmd.ExecuteReader
        ' Invoke waits for the UI delegate to finish, so the reader is still open while the rows
        ' are read and is only disposed afterwards in Finally.
        Invoke(New MethodInvoker(Sub()
        ' The loop runs once per column, but only its first pass adds rows; later passes find the
        ' reader already used up.
        For i As Integer = 1 To dr.FieldCount
            ITalk_Listview3.BeginUpdate()
            While dr.Read
                Dim itm As ListViewItem = ITalk_Listview3.Items.Add(dr.Item("productname"))
                With itm.SubItems
                    .Add(dr.Item("genericname"))
                    .Add(dr.Item("qty"))
                    .Add(dr.Item("costprice"))
                    .Add(dr.Item("sellingprice"))
                    .Add(dr.Item("status"))
                    .Add(dr.Item("adjustedby"))
                    .Add(dr.Item("dateadded"))
                    .Add(dr.Item("oldqty"))
                End With
                ' Only these statuses set an icon; any other status keeps the default image.
                If dr.Item("status") = "Adjusting Out" Then
                    itm.ImageIndex = 3
                ElseIf dr.Item("status") = "Adjusting In" Then
                    itm.ImageIndex = 2
                ElseIf dr.Item("status") = "Updating" Then
                    itm.ImageIndex = 5
                End If
                ' Index counts across the whole list, so every third row is shaded and the count
                ' carries on into the sold-total rows.
                If itm.Index Mod 3 = 0 Then
                    itm.BackColor = Color.AliceBlue
                End If
            End While
            ITalk_Listview3.EndUpdate()
        Next i
        ' In the sold total, QTYSOLD goes into the qty column (sub-item 2), so the pass below
        ' handles it like any other quantity.
        dr.NextResult()
        For i As Integer = 1 To dr.FieldCount
            ITalk_Listview3.BeginUpdate()
            While dr.Read
                Dim itm As ListViewItem = ITalk_Listview3.Items.Add(dr.Item("productname"))
                With itm.SubItems
                    .Add(dr.Item("genericname"))
                    .Add(dr.Item("QTYSOLD"))
                    .Add(dr.Item("costprice"))
                    .Add(dr.Item("sellingprice"))
                    .Add(dr.Item("status"))
                    .Add(dr.Item("adjustedby"))
                    .Add(dr.Item("dateadded"))
                    .Add(dr.Item("oldqty"))
                End With
                If itm.Index Mod 3 = 0 Then
                    itm.BackColor = Color.PaleGreen
                End If
            End While
            ITalk_Listview3.EndUpdate()
        Next i
        ' Columns used by sub-item index: 2 is the quantity, 5 is the status and 8 is the old
        ' quantity.
        Dim totalqty As Integer = 0
        For Each i As ListViewItem In ITalk_Listview3.Items
            If i.SubItems(5).Text = "Updating" Then
                Dim totalqty2 As Integer = 0
                ' An "Updating" row holds the new and old quantities, and their difference is the
                ' adjustment; new 40 and old 50 give -10, shown as Adjusting Out 10. Text that is
                ' not numeric raises an exception, which reaches RunWorkerCompleted.
                totalqty2 = i.SubItems(2).Text - i.SubItems(8).Text
                If totalqty2 > 0 Then
                    i.SubItems(5).Text = "Adjusting In"
                    i.SubItems(2).Text = totalqty2
                    i.ImageIndex = 2
                ElseIf totalqty2 < 0 Then
                    i.SubItems(5).Text = "Adjusting Out"
                    totalqty2 = totalqty2 * (-1)
                    i.SubItems(2).Text = totalqty2
                    i.ImageIndex = 3
                Else
                    i.SubItems(5).Text = "Adjusting In"
                    i.SubItems(2).Text = totalqty2
                    i.ImageIndex = 2
                End If
            End If
            ' This must be off, or the sub-item BackColor set below is not shown.
            i.UseItemStyleForSubItems = False
            If i.SubItems(5).Text = "Adjusting Out" Then
                i.ImageIndex = 3
                i.SubItems(5).BackColor = Color.Coral
                ' The running balance adds In rows and subtracts Out and sold rows; In 100, Out 10
                ' and Sold 30 give 60.
                totalqty = totalqty - i.SubItems(2).Text
            ElseIf i.SubItems(5).Text = "Adjusting In" Then
                i.ImageIndex = 2
                i.SubItems(5).BackColor = Color.PaleGreen
                totalqty = totalqty + i.SubItems(2).Text
            ElseIf i.SubItems(5).Text = "Total Sold Out" Then
                i.ImageIndex = 5
                i.SubItems(5).BackColor = Color.LightSteelBlue
                totalqty = totalqty - i.SubItems(2).Text
            End If
        Next
        End Sub))
        Finally
        If dr IsNot Nothing Then dr.Dispose()
        If cmd IsNot Nothing Then cmd.Dispose()
        mysqlconn.Close()
        End Try
    End Sub
    Sub clearlistview3()
        ITalk_Listview3.Items.Clear()
    End Sub

    ''' <summary>
    ''' Exceptions thrown in DoWork, including those re-raised by Invoke, arrive here as e.Error.
    ''' </summary>
    Private Sub stockmanualupdates_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles stockmanualupdates.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message)
        End If
    End Sub

    Private Sub stock_trail_product_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' The worker starts on Shown rather than Load, so the form is already visible while the
        ' query runs.
        stockmanualupdates.RunWorkerAsync(Label1.Text)
    End Sub

End Class
