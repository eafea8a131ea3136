Imports System.Security.Cryptography
Imports System.Text
Imports MySql.Data.MySqlClient
Imports System.Drawing.Text
Imports System
Imports System.Drawing

Module connection_module
    ''' <summary>
    ''' Connection string used by every database method in this module; each call builds and opens
    ''' its own connection from it rather than sharing one open connection.
    ''' </summary>
    Public connection As String = "server=localhost; user id=root;port=3306; password=; database = hms_lite"

    ''' <summary>
    ''' cmd and dr are shared at module level; fifo_implementation reuses them for its lookup, so a
    ''' lookup running at the same time from elsewhere would overwrite them.
    ''' </summary>
    Dim cmd As MySqlCommand
    Dim dr As MySqlDataReader
    ''' <summary>
    ''' Used by post_to_journal, which replaces it with a new connection on each call.
    ''' </summary>
    Dim mysqlconn As MySqlConnection

    ''' <summary>
    ''' Formatting Now to minutes with a 12-hour clock and parsing it back drops seconds and
    ''' fractions, e.g. 14:35:27.5 becomes "02:35 PM" and then 14:35:00. It is set once when the
    ''' module first initialises and is not refreshed afterwards.
    ''' </summary>
    Public everydatenow As Date = DateTime.ParseExact(DateTime.Now.ToString("MM/dd/yyyy hh:mm tt", System.Globalization.CultureInfo.InvariantCulture), "MM/dd/yyyy hh:mm tt", System.Globalization.CultureInfo.InvariantCulture)
    ''' <summary>
    ''' Ends with a directory separator so callers can append a file name by plain concatenation.
    ''' </summary>
    Public serverpiclocation As String = IO.Path.Combine(Application.StartupPath, "systempics") & IO.Path.DirectorySeparatorChar
    ' The company logo folder (c:\poslite_comlogo\ on Windows) lies beside the program.
    Public comlogolocation As String = IO.Path.Combine(Application.StartupPath, "poslite_comlogo")
    Public currentlyloggedIn As String
    Public currentlyloggedInusername As String

    Public arraylist1() As String
    Public checkarraylist As String
    Public temppassword As String
    Public checkarraylist_login As String
    Public arraylist1_login() As String
    Public indexselected As Integer

    Public regiondistadapter As New MySql.Data.MySqlClient.MySqlDataAdapter
    Public regiondisttable As New DataTable


    Public testrangeadapter As New MySql.Data.MySqlClient.MySqlDataAdapter
    Public testrangetable As New DataTable

    Public testranges As DataSet = New DataSet("testranges")
    Public testrangesadapter As New MySql.Data.MySqlClient.MySqlDataAdapter
    Public charsToTrim() As Char = {"`"c, "'"c, "="c, "%"c, ";"c, "\"c}

    Public stocklistda As New MySql.Data.MySqlClient.MySqlDataAdapter
    Public stocklistdt As New DataTable

    Public stocklistcollection As New System.Windows.Forms.AutoCompleteStringCollection
    Public drugstocklistdt As New DataTable

    Public damodule As New MySql.Data.MySqlClient.MySqlDataAdapter
    Public dtmodule As New DataTable

    Public damodule2 As New MySql.Data.MySqlClient.MySqlDataAdapter
    Public dtmodule2 As New DataTable


    Public damodulepinned As New MySql.Data.MySqlClient.MySqlDataAdapter
    Public dtmodulepinned As New DataTable

    Public damodulepinned2 As New MySql.Data.MySqlClient.MySqlDataAdapter
    Public dtmodulepinned2 As New DataTable

    Public colorList As New List(Of SolidBrush)
    Public colorList2 As New List(Of Color)
    Public colorListlistview As New List(Of Color)


    Public accountda As New MySql.Data.MySqlClient.MySqlDataAdapter
    Public accountdt As New DataTable

    Public fontreceipt As String = "HypermarketW00-Regular"
    Public fontreceiptA4 As String = "Tahoma"
    Public fontreceiptA42 As String = "Segoe UI"
    ''' <summary>
    ''' Private ListView that only multiaddcolumns touches.
    ''' </summary>
    Dim multi_list As New ListView

    ''' <summary>
    ''' Inserts one row into userlogs and closes the connection again. The date and time go in as
    ''' the caller's string, so their format is up to the caller. MySQL errors show only the
    ''' message; any other error shows the full exception text. Nothing is rethrown, so callers
    ''' cannot tell whether the row was written.
    ''' </summary>
    Public Sub inserttologs2(ByVal namee As String, ByVal username As String, ByVal datetimee As String, ByVal actiondescription As String)

        Try
            Dim dbcon As New MySqlConnection
            Dim sqlcomm As MySqlCommand

            dbcon = New MySqlConnection

            dbcon.ConnectionString = connection
            sqlcomm = New MySqlCommand

            Using sqlcomm
                With sqlcomm
                    .CommandText = "insert into userlogs (namee,username,datetime,action) values (@namee,@username,@datetime,@action)"
                    .Connection = dbcon
                    .CommandType = CommandType.Text
                    .Parameters.AddWithValue("@namee", namee)
                    .Parameters.AddWithValue("@username", username)
                    .Parameters.AddWithValue("@datetime", datetimee)
                    .Parameters.AddWithValue("@action", actiondescription)
                End With

                Try
                    ' The connection is always new here, so this opens it every time.
                    If dbcon.State = ConnectionState.Closed Then dbcon.Open()

                    sqlcomm.ExecuteNonQuery()
                    sqlcomm.Dispose()
                    dbcon.Close()

                Catch ex As MySql.Data.MySqlClient.MySqlException
                    MsgBox(ex.Message.ToString)
                    dbcon.Close()

                End Try
            End Using

        Catch ex2 As Exception
            MsgBox(ex2.ToString)

        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Runs the caller's SQL text as a non-query on a fresh connection with no parameters bound, so
    ''' any values must already be inside nm. Errors are shown in a message box and swallowed.
    ''' </summary>
    Public Sub generalquery(ByVal nm As String)
        Dim conn As New MySqlConnection
        Try
            Dim cmd As MySqlCommand
            Dim result As Integer
            result = 0

            conn.ConnectionString = connection

            If conn.State = ConnectionState.Closed Then conn.Open()

            cmd = New MySqlCommand
            cmd.CommandText = nm
            cmd.Connection = conn
            cmd.ExecuteNonQuery()

            conn.Close()

        Catch ex As Exception
            MsgBox("Error from generalquery: " & ex.Message)
            conn.Close()
        End Try
    End Sub

    Public Sub generalquery2(ByVal nm As String, ByVal value1 As String, ByVal value2 As String)
        Dim conn As New MySqlConnection
        Try
            Dim cmd As MySqlCommand
            Dim result As Integer
            result = 0

            conn.ConnectionString = connection

            If conn.State = ConnectionState.Closed Then conn.Open()

            cmd = New MySqlCommand
            cmd.CommandText = nm
            ' AddWithValue types both parameters as strings, so MySQL converts them to the column
            ' types.
            cmd.Parameters.AddWithValue("@value1", value1)
            cmd.Parameters.AddWithValue("@value2", value2)
            cmd.Connection = conn
            cmd.ExecuteNonQuery()

            conn.Close()

        Catch ex As Exception
            MsgBox("Error from generalquery: " & ex.Message)
            conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Returns SHA-1 as 40 lowercase hex characters (20 bytes, two characters each). ASCII encoding
    ''' turns every non-ASCII character into "?", so inputs that differ only in such characters give
    ''' the same hash.
    ''' </summary>
    Public Function getSHA1Hash(ByVal strToHash As String) As String
        Dim sha1Obj As New System.Security.Cryptography.SHA1CryptoServiceProvider
        Dim bytesToHash() As Byte = System.Text.Encoding.ASCII.GetBytes(strToHash)

        bytesToHash = sha1Obj.ComputeHash(bytesToHash)

        Dim strResult As String = ""

        For Each b As Byte In bytesToHash

            ' "x2" pads each byte to two digits, e.g. 10 becomes "0a" and not "a".
            strResult += b.ToString("x2")

        Next

        Return strResult

    End Function

    ''' <summary>
    ''' One Random is kept for the module, so consecutive calls continue one sequence and are not
    ''' reseeded on each call.
    ''' </summary>
    Private barcodeRandom As New Random

    ''' <summary>
    ''' Builds a string of random decimal digits, one at a time, until it reaches lenStr characters.
    ''' The loop appends a digit before its first check, so lenStr must be at least 1.
    ''' </summary>
    Public Function barcodeRandomString(ByRef lenStr As Integer, Optional ByVal upper As Boolean = False) As String

        Dim s As String = "0123456789"
        Dim ss() As Char = s.ToCharArray
        Dim res As New System.Text.StringBuilder()
        Do
            res.Append(ss(barcodeRandom.Next(0, ss.Length)))
        Loop Until res.Length = lenStr

        Debug.WriteLine(res.Length)

        If upper Then Return res.ToString.ToUpper
        Return res.ToString

    End Function

    ''' <summary>
    ''' Writes one journalposting row with refidtype fixed to "Automatic". Note the parameter order:
    ''' credit comes before debit here, while the columns list debit first. Values are bound by
    ''' name, so each still reaches its own column.
    ''' </summary>
    Public Sub post_to_journal(ByVal dateadded As String, ByVal entrytype As String, ByVal referenceid As String, ByVal accountaname As String, ByVal credit As String, ByVal debit As String, ByVal description As String, ByVal postedby As String)
        Try
            Dim result As Integer
            Dim da As DateTime = Now()

            mysqlconn = New MySqlConnection
            mysqlconn.ConnectionString = connection
            Dim query, query2 As String
            query = ""
            Dim cmd As MySqlCommand
            cmd = New MySqlCommand

            ' Opened early; the check before ExecuteNonQuery then finds it already open.
            If mysqlconn.State = ConnectionState.Closed Then mysqlconn.Open()

            result = 0
            Dim resultcredit As Integer = 0
            query2 = ""

            Using command2 As New MySqlCommand

                With command2
                    .CommandText = "INSERT INTO journalposting (dateadded,entrytype,referenceid,accountname,debit,credit,description,refidtype,postedby)values (@dateadded,@entrytype,@referenceid,@accountname,@debit,@credit,@description,@refidtype,@postedby)"
                    .Connection = mysqlconn
                    .CommandType = CommandType.Text
                    .Parameters.AddWithValue("@dateadded", dateadded)
                    .Parameters.AddWithValue("@entrytype", entrytype)
                    .Parameters.AddWithValue("@referenceid", referenceid)
                    .Parameters.AddWithValue("@accountname", accountaname)
                    .Parameters.AddWithValue("@debit", debit)
                    .Parameters.AddWithValue("@credit", credit)
                    .Parameters.AddWithValue("@description", description)
                    .Parameters.AddWithValue("@refidtype", "Automatic")
                    .Parameters.AddWithValue("@postedby", postedby)
                End With
                Try
                    If mysqlconn.State = ConnectionState.Closed Then mysqlconn.Open()

                    command2.ExecuteNonQuery()

                    ' Closed on success; the catch paths below also close it, so the connection
                    ' does not stay open after a failure.
                    mysqlconn.Close()

                Catch ex As MySql.Data.MySqlClient.MySqlException
                    MsgBox(ex.ToString)
                    mysqlconn.Close()
                End Try
            End Using

        Catch ex As Exception
            MsgBox(ex.ToString)
            If mysqlconn IsNot Nothing Then mysqlconn.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Keeps FIFO cost layers per item. It reads the item's newest layer, the row with the highest
    ''' id. If that layer has the same cost, the quantity is added to it; otherwise a new layer is
    ''' inserted. Example: newest layer cost 12.50 and qty 4, called with cost 12.50 and qty 3,
    ''' leaves qty 7. Called with cost 13.00, it adds a new row instead.
    ''' </summary>
    Public Sub fifo_implementation(ByVal itemcode As String, ByVal itemdesc As String, ByVal qty As String, ByVal cost As Decimal)
        ' This local connection hides the module-level mysqlconn for the whole method.
        Dim mysqlconn As New MySql.Data.MySqlClient.MySqlConnection
        Try
            Dim id As String
            mysqlconn.ConnectionString = connection

            Dim existingcost As String = ""
            Dim existingqty As String = ""

            Dim query As String = "SELECT cost,qty,id FROM fifo where id = (select MAX(id) from fifo where itemcode = @itemcode)"
            If mysqlconn.State = ConnectionState.Closed Then mysqlconn.Open()

            cmd = New MySqlCommand(query, mysqlconn)
            cmd.Parameters.AddWithValue("@itemcode", itemcode)

            dr = cmd.ExecuteReader

            If dr.Read Then
                existingcost = dr.Item("cost").ToString
                existingqty = dr.Item("qty").ToString
                ' Assigning the column to a String converts the id to text for the update
                ' parameter below.
                id = dr.Item("id")

            End If
            dr.Close()
            cmd.Dispose()
            ' With no earlier layer, existingcost stays empty and becomes 0 so that CDbl below can
            ' convert it.
            If String.IsNullOrWhiteSpace(existingcost) Then
                existingcost = 0
            End If

            ' id is only set when a row was found, so for a new item the insert branch runs even
            ' when cost is 0.
            If CDbl(existingcost) = cost AndAlso id IsNot Nothing Then
                Try
                    If mysqlconn.State = ConnectionState.Closed Then mysqlconn.Open()
                    Using command2 As New MySqlCommand
                        With command2
                            .CommandText = "update fifo set qty = qty + @quanti where id = @id"
                            .Connection = mysqlconn
                            .CommandType = CommandType.Text
                            .Parameters.AddWithValue("@quanti", qty)
                            .Parameters.AddWithValue("@id", If(id, ""))
                        End With
                        Try
                            If mysqlconn.State = ConnectionState.Closed Then mysqlconn.Open()

                            command2.ExecuteNonQuery()

                            mysqlconn.Close()

                        Catch ex As MySql.Data.MySqlClient.MySqlException
                            MsgBox(ex.Message)
                            mysqlconn.Close()
                        End Try
                    End Using
                Catch ex As Exception
                End Try
            Else
                Try
                    If mysqlconn.State = ConnectionState.Closed Then mysqlconn.Open()
                    Using command2 As New MySqlCommand
                        With command2
                            .CommandText = "insert into fifo (itemcode,itemdesc,qty,cost,dateadded) values (@itemcode,@itemdesc,@qty,@cost,@dateadded)"
                            .Connection = mysqlconn
                            .CommandType = CommandType.Text
                            .Parameters.AddWithValue("@itemcode", itemcode)
                            .Parameters.AddWithValue("@itemdesc", itemdesc)
                            .Parameters.AddWithValue("@qty", qty)
                            .Parameters.AddWithValue("@cost", cost)
                            ' dateadded is stored as MM/dd/yyyy text, not as a date value.
                            .Parameters.AddWithValue("@dateadded", DateTime.Now.ToString("MM/dd/yyyy"))
                        End With
                        Try
                            If mysqlconn.State = ConnectionState.Closed Then mysqlconn.Open()

                            command2.ExecuteNonQuery()

                            mysqlconn.Close()

                        Catch ex As MySql.Data.MySqlClient.MySqlException
                            MsgBox(ex.Message)
                            mysqlconn.Close()
                        End Try
                    End Using
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            ' Closes the shared reader if the failure came before it was closed above, so the next
            ' use of dr does not find it still open.
            If dr IsNot Nothing AndAlso Not dr.IsClosed Then dr.Close()
            mysqlconn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Fits an image into a Width by Height white canvas, keeping its aspect ratio and centring it.
    ''' The smaller of the two scale factors decides the size, and the leftover space is split
    ''' evenly on the other axis. Example: 400x200 into 100x100 gives factors 0.25 and 0.5. Scale
    ''' 0.25 wins, the image is drawn at 100x50, destY = (100 - 50) / 2 = 25, and white bands appear
    ''' top and bottom.
    ''' </summary>
    Public Function FixedSizeimage(ByVal imgPhoto As Image, ByVal Width As Int32, ByVal Height As Int32) As Image

        Dim sourceWidth As Int32 = imgPhoto.Width
        Dim sourceHeight As Int32 = imgPhoto.Height
        Dim sourceX As Int32 = 0
        Dim sourceY As Int32 = 0
        Dim destX As Int32 = 0
        Dim destY As Int32 = 0

        Dim nPercent As Single = 0
        Dim nPercentW As Single = 0
        Dim nPercentH As Single = 0

        nPercentW = (Width / sourceWidth)
        nPercentH = (Height / sourceHeight)

        If nPercentH < nPercentW Then
            nPercent = nPercentH
            ' Convert.ToInt16 rounds halves to even and throws OverflowException if the offset
            ' goes beyond the Int16 range.
            destX = Convert.ToInt16((Width - (sourceWidth * nPercent)) / 2)
        Else
            nPercent = nPercentW
            destY = Convert.ToInt16((Height - (sourceHeight * nPercent)) / 2)
        End If

        Dim destWidth As Int32 = CInt(sourceWidth * nPercent)
        Dim destHeight As Int32 = CInt(sourceHeight * nPercent)

        ' 24bpp has no alpha, so transparent parts of the source show the white background cleared
        ' below.
        Dim bmPhoto As New Bitmap(Width, Height, System.Drawing.Imaging.PixelFormat.Format24bppRgb)
        bmPhoto.SetResolution(imgPhoto.HorizontalResolution, imgPhoto.VerticalResolution)

        Dim grPhoto As Graphics = Graphics.FromImage(bmPhoto)
        grPhoto.Clear(Color.White)
        grPhoto.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic

        grPhoto.DrawImage(imgPhoto, New Rectangle(destX, destY, destWidth, destHeight), New Rectangle(sourceX, sourceY, sourceWidth, sourceHeight), GraphicsUnit.Pixel)

        grPhoto.Dispose()
        ' The input image is disposed here, so callers must not use imgPhoto after this call.
        imgPhoto.Dispose()

        Return bmPhoto

    End Function
    ''' <summary>
    ''' Reloads dtmodulepinned with the name and quantity of every inventory item pinned 'Yes',
    ''' sorted by name. The connection opens outside the Try, so an open failure reaches the caller,
    ''' while query errors are shown and swallowed.
    ''' </summary>
    Public Sub showpinneditems()
        Dim pinnedConn As New MySqlConnection(connection)

        If pinnedConn.State = ConnectionState.Closed Then pinnedConn.Open()

        Try
            ' Clearing rows keeps the table's columns, so Fill refills the same schema and
            ' existing bindings stay attached.
            dtmodulepinned.Rows.Clear()
            damodulepinned = New MySqlDataAdapter("Select productname,qty from inventory where pinned = 'Yes' order by productname", pinnedConn)
            damodulepinned.Fill(dtmodulepinned)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        pinnedConn.Close()

    End Sub

    Public Sub deletefromdatabasetable(ByVal nm As String, ByVal valuee As String)
        Dim cmd As MySqlCommand
        Dim result As Integer
        result = 0

        Dim conn As New MySqlConnection
        conn.ConnectionString = connection

        Try
            If conn.State = ConnectionState.Closed Then conn.Open()

            cmd = New MySqlCommand
            cmd.CommandText = nm
            cmd.Parameters.AddWithValue("@value", valuee)
            cmd.Connection = conn
            cmd.ExecuteNonQuery()
        Finally
            conn.Close()
        End Try

    End Sub
    ''' <summary>
    ''' Adds eight columns headed "1" to "8" to multi_list; each further call adds eight more after
    ''' them.
    ''' </summary>
    Public Sub multiaddcolumns()
        multi_list.Columns.Add("1")
        multi_list.Columns.Add("2")
        multi_list.Columns.Add("3")
        multi_list.Columns.Add("4")
        multi_list.Columns.Add("5")
        multi_list.Columns.Add("6")
        multi_list.Columns.Add("7")
        multi_list.Columns.Add("8")
    End Sub

    Public Function ToAmount(ByVal s As String) As Decimal
        ' Text that is not a number, such as a lone decimal separator, counts as 0.
        Dim d As Decimal
        ' TryParse uses the current culture's separators and leaves d at 0 when parsing fails or s
        ' is Nothing.
        Decimal.TryParse(s, d)
        Return d
    End Function

    ''' <summary>
    ''' Example: "Stock: A/B [main] report" loses ":", "/", "[" and "]" and becomes "Stock AB main
    ''' report", exactly 20 characters. Left returns shorter names unchanged.
    ''' </summary>
    Public Function SheetNamePart(ByVal s As String) As String
        ' Excel limits sheet names to 31 characters and forbids : \ / ? * [ ]. Those characters are
        ' dropped and the rest cut to 20, leaving room for the exports' 11-character "-ddMMyyhhmm".
        Return Microsoft.VisualBasic.Left(System.Text.RegularExpressions.Regex.Replace(s, "[:\\/?*\[\]]", ""), 20)
    End Function
End Module
