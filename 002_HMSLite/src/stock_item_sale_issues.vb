' On form Shown, loads the processed sales rows for the product named in Label63 into
' ITalk_Listview5, oldest first. It then totals quantity times price over the listed rows into
' Label93. The connection string comes from connection_module. The method declares local
' connection, command and reader variables that shadow the class fields.
Imports MySql.Data.MySqlClient
Public Class stock_item_sale_issues
    Dim mysqlconn As MySqlConnection
    Dim sqlstr As String
    Dim sql As String
    Dim cmd As MySqlCommand
    Dim dr As MySqlDataReader

    Private Sub stock_item_sale_issues_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Sub loadproducthistory()
        Dim supplierdue As String = ""
        Dim mysqlconn As MySqlConnection
        Dim dr As MySqlDataReader
        Dim cmd As MySqlCommand
        Dim counter As Integer
        Dim query As String
        Dim amount As Decimal = 0.0

        mysqlconn = New MySqlConnection
        mysqlconn.ConnectionString = connection_module.connection
        mysqlconn.Open()
        Try
        counter = 1 ' set track of Listview items
        ITalk_Listview5.Items.Clear()
        ' totalamount is computed by MySQL per row, and only rows with status 'Processed' are
        ' returned.
        query = "select billno,datetimeprocessed,employeename,productname,qty,uom,expiringdate,price,(qty * price) as totalamount from sales where productname = @productname and status='Processed' order by id Asc "


        cmd = New MySqlCommand(query, mysqlconn)
        cmd.Parameters.AddWithValue("@productname", Me.Label63.Text.Trim(charsToTrim))
        dr = cmd.ExecuteReader

        ' The first pass reads every row; later passes find the reader already at its end, so each
        ' row is added once.
        For counter = 1 To dr.FieldCount
            ITalk_Listview5.BeginUpdate()
            While dr.Read
                With ITalk_Listview5.Items.Add(dr("billno"))
                    .SubItems.Add(dr("productname"))
                    .SubItems.Add(dr("qty"))
                    .SubItems.Add(dr("uom"))
                    .SubItems.Add(dr("expiringdate"))
                    .SubItems.Add(dr("price"))
                    .SubItems.Add(dr("totalamount"))
                    .SubItems.Add(dr("employeename"))
                    .SubItems.Add(dr("datetimeprocessed"))
                    .SubItems.Add("Counter Sales")


                    ' Rows at index 0, 3, 6 and so on are shaded.
                    If .Index Mod 3 = 0 Then
                        .BackColor = Color.PaleGreen
                    End If

                End With

            End While
            ITalk_Listview5.EndUpdate()
        Next

        Finally
            ' Finally closes the connection even if reading throws.
            mysqlconn.Close()
        End Try
        cmd.Dispose()
        dr.Dispose()
        For counter = 0 To ITalk_Listview5.Items.Count - 1
            ' SubItems(2) is qty and SubItems(5) is price, since subitem 0 holds billno; for
            ' example, qty 2 at price 1.50 adds 3.00.
            amount = amount + (ITalk_Listview5.Items.Item(counter).SubItems(2).Text * ITalk_Listview5.Items.Item(counter).SubItems(5).Text)

        Next
        ' Always shows two decimals, so a total of 3 displays as "3.00".
        Label93.Text = Format(amount, "0.00")
    End Sub

    Private Sub stock_item_sale_issues_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        loadproducthistory()
    End Sub
End Class
