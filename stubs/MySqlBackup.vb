' Stand-in for MySqlBackup.NET (the registry serves it only for MySqlConnector, not MySql.Data): a
' small working replacement. ExportToFile writes every table of the connection's current database
' as SQL (DROP TABLE, the CREATE TABLE the server reports, then INSERT statements with the rows);
' ImportFromFile runs such a file statement by statement. Both work through the command given to
' the constructor, whose connection must be open.
Imports System.Globalization
Imports System.IO
Imports System.Text

Namespace MySql.Data.MySqlClient

    Public Class MySqlBackup
        Private ReadOnly _cmd As MySqlCommand
        ' Rows per INSERT statement.
        Private Const RowsPerInsert As Integer = 100

        Public Sub New(cmd As MySqlCommand)
            _cmd = cmd
        End Sub

        Public Sub ExportToFile(filePath As String)
            Dim tables As New List(Of String)
            _cmd.CommandText = "SHOW FULL TABLES"
            Using r As MySqlDataReader = _cmd.ExecuteReader()
                While r.Read()
                    ' Only base tables are kept, so views are neither dropped nor recreated and no
                    ' routines, triggers or events are written; MySqlBackup.NET by default exports
                    ' views, stored routines, triggers and events as well.
                    If String.Equals(r.GetString(1), "BASE TABLE", StringComparison.OrdinalIgnoreCase) Then
                        tables.Add(r.GetString(0))
                    End If
                End While
            End Using

            Using w As New StreamWriter(filePath, False, New UTF8Encoding(False))
                w.Write("-- Backup of database " & _cmd.Connection.Database & vbLf & vbLf)
                w.Write("SET FOREIGN_KEY_CHECKS=0;" & vbLf & vbLf)
                For Each t As String In tables
                    _cmd.CommandText = "SHOW CREATE TABLE " & QuoteName(t)
                    Dim create As String
                    Using r As MySqlDataReader = _cmd.ExecuteReader()
                        r.Read()
                        create = r.GetString(1)
                    End Using
                    w.Write("DROP TABLE IF EXISTS " & QuoteName(t) & ";" & vbLf)
                    w.Write(create & ";" & vbLf & vbLf)

                    _cmd.CommandText = "SELECT * FROM " & QuoteName(t)
                    Using r As MySqlDataReader = _cmd.ExecuteReader()
                        Dim columns As New List(Of String)
                        For i As Integer = 0 To r.FieldCount - 1
                            columns.Add(QuoteName(r.GetName(i)))
                        Next
                        Dim insert As String = "INSERT INTO " & QuoteName(t) & " (" & String.Join(",", columns) & ") VALUES" & vbLf
                        Dim inBatch As Integer = 0
                        While r.Read()
                            w.Write(If(inBatch = 0, insert, "," & vbLf))
                            Dim values As New List(Of String)
                            For i As Integer = 0 To r.FieldCount - 1
                                values.Add(SqlValue(r, i))
                            Next
                            w.Write("(" & String.Join(",", values) & ")")
                            inBatch += 1
                            ' Each INSERT is closed after a fixed count of rows, whereas
                            ' MySqlBackup.NET adds rows to one INSERT until it reaches its
                            ' configured maximum SQL length.
                            If inBatch = RowsPerInsert Then
                                w.Write(";" & vbLf)
                                inBatch = 0
                            End If
                        End While
                        If inBatch > 0 Then
                            w.Write(";" & vbLf)
                        End If
                    End Using
                    w.Write(vbLf)
                Next
                w.Write("SET FOREIGN_KEY_CHECKS=1;" & vbLf)
            End Using
        End Sub

        Public Sub ImportFromFile(filePath As String)
            ' The file is split only at semicolons outside quotes and comments, and DELIMITER
            ' lines are not understood, so a routine or trigger body that contains semicolons is
            ' cut into pieces; MySqlBackup.NET's import follows DELIMITER lines and keeps such
            ' bodies whole.
            For Each statement As String In SplitStatements(File.ReadAllText(filePath, Encoding.UTF8))
                _cmd.CommandText = statement
                _cmd.ExecuteNonQuery()
            Next
        End Sub

        Private Shared Function QuoteName(name As String) As String
            Return "`" & name.Replace("`", "``") & "`"
        End Function

        ''' <summary>
        ''' A column value of the current row as an SQL literal.
        ''' </summary>
        Private Shared Function SqlValue(r As MySqlDataReader, i As Integer) As String
            If r.GetFieldType(i) Is GetType(DateTime) Then
                ' Read as MySqlDateTime so zero dates come through too (GetValue and IsDBNull
                ' throw on them); it throws on NULL instead.
                Dim d As MySql.Data.Types.MySqlDateTime
                Try
                    d = r.GetMySqlDateTime(i)
                Catch ex As System.Data.SqlTypes.SqlNullValueException
                    Return "NULL"
                End Try
                If Not d.IsValidDateTime Then
                    Return "'" & String.Format(CultureInfo.InvariantCulture, "{0:0000}-{1:00}-{2:00} {3:00}:{4:00}:{5:00}", d.Year, d.Month, d.Day, d.Hour, d.Minute, d.Second) & "'"
                End If
                Return "'" & d.GetDateTime().ToString("yyyy-MM-dd HH:mm:ss.ffffff", CultureInfo.InvariantCulture) & "'"
            End If
            If r.IsDBNull(i) Then
                Return "NULL"
            End If
            Dim v As Object = r.GetValue(i)
            Select Case True
                Case TypeOf v Is String
                    Return QuoteString(CStr(v))
                Case TypeOf v Is Byte()
                    Dim bytes As Byte() = CType(v, Byte())
                    If bytes.Length = 0 Then
                        Return "''"
                    End If
                    Return "0x" & BitConverter.ToString(bytes).Replace("-", "")
                Case TypeOf v Is Guid
                    Return QuoteString(v.ToString())
                Case TypeOf v Is Boolean
                    Return If(CBool(v), "1", "0")
                Case TypeOf v Is TimeSpan
                    Dim ts As TimeSpan = CType(v, TimeSpan)
                    Dim sign As String = If(ts < TimeSpan.Zero, "-", "")
                    ts = ts.Duration()
                    Return "'" & sign & String.Format(CultureInfo.InvariantCulture, "{0}:{1:00}:{2:00}.{3:000}", CLng(Math.Floor(ts.TotalHours)), ts.Minutes, ts.Seconds, ts.Milliseconds) & "'"
                Case TypeOf v Is Single
                    Return CSng(v).ToString("R", CultureInfo.InvariantCulture)
                Case TypeOf v Is Double
                    Return CDbl(v).ToString("R", CultureInfo.InvariantCulture)
                Case TypeOf v Is IFormattable
                    Return CType(v, IFormattable).ToString(Nothing, CultureInfo.InvariantCulture)
                Case Else
                    Return QuoteString(Convert.ToString(v, CultureInfo.InvariantCulture))
            End Select
        End Function

        Private Shared Function QuoteString(s As String) As String
            Dim sb As New StringBuilder("'")
            For Each ch As Char In s
                Select Case ch
                    Case "\"c : sb.Append("\\")
                    Case "'"c : sb.Append("\'")
                    Case """"c : sb.Append("\""")
                    Case ChrW(0) : sb.Append("\0")
                    Case ControlChars.Lf : sb.Append("\n")
                    Case ControlChars.Cr : sb.Append("\r")
                    Case ChrW(26) : sb.Append("\Z")
                    Case Else : sb.Append(ch)
                End Select
            Next
            Return sb.Append("'").ToString()
        End Function

        ''' <summary>
        ''' Splits SQL text at each ";" that is outside quotes and comments; comments are dropped
        ''' and empty statements skipped.
        ''' </summary>
        Private Shared Function SplitStatements(sql As String) As List(Of String)
            Dim result As New List(Of String)
            Dim sb As New StringBuilder
            Dim i As Integer = 0
            While i < sql.Length
                Dim ch As Char = sql(i)
                Dim nextCh As Char = If(i + 1 < sql.Length, sql(i + 1), ChrW(0))
                If ch = "'"c OrElse ch = """"c OrElse ch = "`"c Then
                    ' Copy the quoted text whole; a backslash or a doubled quote does not end it.
                    sb.Append(ch)
                    i += 1
                    While i < sql.Length
                        Dim c As Char = sql(i)
                        sb.Append(c)
                        i += 1
                        If c = "\"c AndAlso ch <> "`"c AndAlso i < sql.Length Then
                            sb.Append(sql(i))
                            i += 1
                        ElseIf c = ch Then
                            If i < sql.Length AndAlso sql(i) = ch Then
                                sb.Append(sql(i))
                                i += 1
                            Else
                                Exit While
                            End If
                        End If
                    End While
                ElseIf ch = "#"c OrElse (ch = "-"c AndAlso nextCh = "-"c AndAlso (i + 2 >= sql.Length OrElse Char.IsWhiteSpace(sql(i + 2)))) Then
                    While i < sql.Length AndAlso sql(i) <> ControlChars.Lf
                        i += 1
                    End While
                ElseIf ch = "/"c AndAlso nextCh = "*"c Then
                    Dim endAt As Integer = sql.IndexOf("*/", i + 2, StringComparison.Ordinal)
                    i = If(endAt < 0, sql.Length, endAt + 2)
                    sb.Append(" ")
                ElseIf ch = ";"c Then
                    AddStatement(result, sb)
                    i += 1
                Else
                    sb.Append(ch)
                    i += 1
                End If
            End While
            AddStatement(result, sb)
            Return result
        End Function

        Private Shared Sub AddStatement(result As List(Of String), sb As StringBuilder)
            Dim s As String = sb.ToString().Trim()
            If s <> "" Then
                result.Add(s)
            End If
            sb.Clear()
        End Sub
    End Class

End Namespace
