' Declares the form's controls and print documents, maps two function keys, and allows payment
' only after a stock check. Key presses arrive in the KeyUp handler: F2 calls the
' ITalk_Button_22_Click handler directly, and F1 toggles CheckBox7 and PictureBox18 together.
' payabsolute reads each row of ITalk_Listview6, taking column 1 as the product name, column 2 as
' the quantity sold and column 7 as the source. For each row it queries one inventory table over
' its own MySqlConnection built from connection_module.connection. Names that fail the check are
' gathered and shown in one message, and pay() runs only when none were gathered.
Imports DevExpress.Utils
Imports MetroFramework
Imports System
Imports System.Collections.Generic
Imports System.Linq
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports MySql.Data.MySqlClient
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Net.Mail

Partial Public Class pharmacy_main
    Inherits Syncfusion.WinForms.Controls.SfForm

    ''' <summary>
    ''' Controls are declared WithEvents so that any method with a Handles clause on them is wired
    ''' to their events automatically.
    ''' </summary>
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents DateTimePicker10 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader379 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader380 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader381 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader382 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader383 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ListView3 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader384 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader385 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader386 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader387 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader388 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader389 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader368 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader369 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader370 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader371 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader372 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader373 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader374 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader375 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader376 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader377 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader378 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ITalk_TabControl1 As HMS_Lite.iTalk.iTalk_TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents TextBox82 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox81 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents loadtables As System.ComponentModel.BackgroundWorker
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents ITalk_Listview3 As iTalk.iTalk_Listview
    Friend WithEvents ColumnHeader390 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader391 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader392 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader393 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader394 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader395 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader396 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ITalk_Button_28 As iTalk.iTalk_Button_2

    ''' <summary>
    ''' Shared, so one value is kept for the class as a whole rather than for each open form,
    ''' starting at zero.
    ''' </summary>
    Public Shared hgf As Decimal = 0
    ''' <summary>
    ''' The print documents are WithEvents so their printing events can be bound with Handles
    ''' clauses.
    ''' </summary>
    Protected WithEvents pdroller2 As PrintDocument
    Protected WithEvents purchaseorder As PrintDocument
    Protected WithEvents a4receipt As PrintDocument
    Protected WithEvents a4receiptnewbills As PrintDocument
    Protected WithEvents a4receiptinst As PrintDocument

    ''' <summary>
    ''' Only F1 and F2 act; any other key falls through the Select with no effect.
    ''' </summary>
    Private Sub pharmacy_main_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        Select Case e.KeyCode
            Case Keys.F2
                ' F2 runs the same negative-total check as the pay button.
                ITalk_Button_22_Click(Me, EventArgs.Empty)
            Case Keys.F1
                ' After any F1 press, a checked box goes with a shown picture and an unchecked box
                ' with a hidden one.
                If CheckBox7.Checked = True Then
                    CheckBox7.Checked = False
                    PictureBox18.Hide()
                Else
                    CheckBox7.Checked = True
                    PictureBox18.Show()
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Checks every line of the current sale against the inventory table of its source and calls
    ''' pay() only when no line is short of stock. Otherwise it lists those product names and stops.
    ''' </summary>
    Sub payabsolute()
        Dim outofstock As New List(Of String)
        ' Each row is compared with the stock on its own, so two rows of the same product selling
        ' 3 each both pass against a stock of 5.
        For Each item As ListViewItem In ITalk_Listview6.Items
            Try

                Dim constring As String = ""
                Dim query As String = ""
                ' Using disposes the connection at the end of each row even when the query throws,
                ' so one connection is opened and released per row.
                Using connect As New MySqlConnection
                connect.ConnectionString = connection_module.connection
                If connect.State = ConnectionState.Closed Then
                    connect.Open()
                End If
                ' Only the exact text "From Wholesale" in column 7 selects wholesale_inventory;
                ' any other value, including empty text, reads inventory.
                If item.SubItems(7).Text = "From Wholesale" Then
                    query = "select qty from wholesale_inventory where productname=@productname"
                Else
                    query = "select qty from inventory where productname=@productname"
                End If
                Dim command As New MySqlCommand
                command.CommandText = query
                ' The name is sent as a parameter, so the product name text is matched as a value
                ' rather than spliced into the SQL.
                command.Parameters.AddWithValue("@productname", item.SubItems(1).Text)
                command.Connection = connect
                Dim reader = command.ExecuteReader
                ' Only the first matching row is read. When no row matches, Read returns False and
                ' nothing is added, so a product absent from the chosen table passes the check.
                If reader.Read Then
                    ' A stock below the quantity sold counts as out of stock.
                    If reader.Item("qty") < Convert.ToDecimal(item.SubItems(2).Text) Then
                        ' Example: 3 in stock with 5 sold gives 3 < 5 and the name is added, while
                        ' 5 sold against 5 in stock passes. Non-numeric text in column 2 makes
                        ' Convert.ToDecimal throw, which lands in the Catch and marks the row.
                        outofstock.Add(item.SubItems(1).Text)
                    End If

                End If
                connect.Close()
                reader.Close()
                command.Dispose()
                End Using

            Catch ex As Exception
                ' A failing lookup shows the error and the loop goes on to the next line. That
                ' line is added to outofstock.
                MsgBox(ex.ToString)
                outofstock.Add(item.SubItems(1).Text)
            End Try
        Next

        ' A single marked row blocks the whole sale. The names are joined one per line after the
        ' message prefix.
        If outofstock.Count > 0 Then
            Dim result As String = String.Join(Environment.NewLine, outofstock.ToArray)
            MsgBox("The following items are out of stock - " + result)
        Else
            ' Reached only when no row was marked. This includes an empty sale, where the loop
            ' never runs.
            pay()
        End If

    End Sub

End Class
