' Stand-in for the Excel interop library (Microsoft.Office.Interop.Excel; no registry here serves
' it and there is no COM host). A host program is not rebuilt: an Application holds plain
' workbooks of cells in memory. SaveAs writes a workbook to the named file as UTF-8 text, each sheet
' as a line "[sheet name]" followed by its rows from row 1 to the last used one, the cells of a row
' separated by tabs (tabs and line breaks inside a value become spaces). Workbooks.Open reads such a
' file back; rows before any "[name]" line go to a sheet "Sheet1".
Imports System.IO
Imports System.Text

Namespace Microsoft.Office.Interop.Excel

    Public Class Application
        Private ReadOnly _workbooks As Workbooks

        Public Sub New()
            _workbooks = New Workbooks(Me)
        End Sub

        Public ReadOnly Property Workbooks As Workbooks
            Get
                Return _workbooks
            End Get
        End Property

        Public ReadOnly Property Application As Application
            Get
                Return Me
            End Get
        End Property

        Public Property Visible As Boolean
        ''' <summary>
        ''' Visible and DisplayAlerts are only stored in this stub; nothing reads them, unlike
        ''' Excel, where they show the window and the prompts.
        ''' </summary>
        Public Property DisplayAlerts As Boolean = True
        ''' <summary>
        ''' How many sheets (Sheet1, Sheet2, ...) Workbooks.Add gives a new workbook.
        ''' </summary>
        Public Property SheetsInNewWorkbook As Integer = 1

        Public ReadOnly Property ActiveWorkbook As Workbook
            Get
                Return _workbooks.Active
            End Get
        End Property

        Public ReadOnly Property Sheets As Sheets
            Get
                Return ActiveWorkbook.Sheets
            End Get
        End Property

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return ActiveWorkbook.Sheets
            End Get
        End Property

        Public ReadOnly Property Range(cell As String) As Range
            Get
                Return ActiveWorkbook.ActiveSheet.Range(cell)
            End Get
        End Property

        Public ReadOnly Property ActiveCell As Range
            Get
                Return ActiveWorkbook.ActiveSheet.ActiveCell
            End Get
        End Property

        Public Sub Quit()
            _workbooks.Close()
        End Sub
    End Class

    Public Class Workbooks
        Private ReadOnly _app As Application
        Private ReadOnly _list As New List(Of Workbook)

        Friend Sub New(app As Application)
            _app = app
        End Sub

        Friend ReadOnly Property Active As Workbook
            Get
                Return If(_list.Count = 0, Nothing, _list(_list.Count - 1))
            End Get
        End Property

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        Public Function Add(Optional template As Object = Nothing) As Workbook
            Dim wb As New Workbook(Me)
            For i As Integer = 1 To Math.Max(1, _app.SheetsInNewWorkbook)
                wb.Sheets.Add(New Worksheet With {.Name = "Sheet" & i})
            Next
            _list.Add(wb)
            Return wb
        End Function

        ''' <summary>
        ''' Reads a file written by SaveAs (or plain tab-separated rows) into a new workbook.
        ''' </summary>
        Public Function Open(filename As String) As Workbook
            Dim wb As New Workbook(Me)
            Dim sheet As Worksheet = Nothing
            Dim row As Integer = 0
            For Each line As String In File.ReadAllLines(filename, Encoding.UTF8)
                If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                    sheet = New Worksheet With {.Name = line.Substring(1, line.Length - 2)}
                    wb.Sheets.Add(sheet)
                    row = 0
                    Continue For
                End If
                If sheet Is Nothing Then
                    sheet = New Worksheet With {.Name = "Sheet1"}
                    wb.Sheets.Add(sheet)
                End If
                row += 1
                Dim values As String() = line.Split(ControlChars.Tab)
                For c As Integer = 0 To values.Length - 1
                    If values(c) <> "" Then
                        sheet.SetValue(row, c + 1, values(c))
                    End If
                Next
            Next
            If wb.Sheets.Count = 0 Then
                wb.Sheets.Add(New Worksheet With {.Name = "Sheet1"})
            End If
            _list.Add(wb)
            Return wb
        End Function

        Public Sub Close()
            _list.Clear()
        End Sub

        Friend Sub Remove(wb As Workbook)
            _list.Remove(wb)
        End Sub
    End Class

    Public Class Workbook
        Private ReadOnly _owner As Workbooks
        Private ReadOnly _sheets As Sheets

        Friend Sub New(owner As Workbooks)
            _owner = owner
            _sheets = New Sheets(Me)
        End Sub

        Public ReadOnly Property Sheets As Sheets
            Get
                Return _sheets
            End Get
        End Property

        Public ReadOnly Property ActiveSheet As Worksheet
            Get
                Return _sheets.Active
            End Get
        End Property

        Public Sub SaveAs(filename As String)
            Dim sb As New StringBuilder
            For i As Integer = 1 To _sheets.Count
                _sheets(i).WriteTo(sb)
            Next
            File.WriteAllText(filename, sb.ToString(), New UTF8Encoding(False))
        End Sub

        ''' <summary>
        ''' The workbook is dropped without saving and without a prompt, unlike Excel, which asks
        ''' about unsaved changes while DisplayAlerts is True.
        ''' </summary>
        Public Sub Close()
            _owner.Remove(Me)
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly _book As Workbook
        Private ReadOnly _list As New List(Of Worksheet)
        Friend Active As Worksheet

        Friend Sub New(book As Workbook)
            _book = book
        End Sub

        Friend Sub Add(sheet As Worksheet)
            sheet.Workbook = _book
            _list.Add(sheet)
            If Active Is Nothing Then
                Active = sheet
            End If
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _list.Count
            End Get
        End Property

        ''' <summary>
        ''' A sheet by its 1-based position or by its name (any case).
        ''' </summary>
        Default Public ReadOnly Property Item(index As Object) As Worksheet
            Get
                If TypeOf index Is String Then
                    For Each s As Worksheet In _list
                        If String.Equals(s.Name, CStr(index), StringComparison.OrdinalIgnoreCase) Then
                            Return s
                        End If
                    Next
                    Throw New ArgumentException("No sheet named " & CStr(index))
                End If
                Return _list(CInt(index) - 1)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Private ReadOnly _cells As New Dictionary(Of Long, Object)
        Private _activeCell As Range

        Public Property Name As String
        Friend Property Workbook As Workbook

        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 1, 1)
            End Get
        End Property

        ''' <summary>
        ''' Columns here is the single cell A1, unlike Excel, where it spans every column of the
        ''' sheet.
        ''' </summary>
        Public ReadOnly Property Columns As Range
            Get
                Return New Range(Me, 1, 1)
            End Get
        End Property

        ''' <summary>
        ''' The cell named in A1 style, for example "A2".
        ''' </summary>
        Public ReadOnly Property Range(cell As String) As Range
            Get
                Dim col As Integer = 0
                Dim i As Integer = 0
                Dim s As String = cell.Trim().ToUpperInvariant()
                While i < s.Length AndAlso Char.IsLetter(s(i))
                    col = col * 26 + (AscW(s(i)) - AscW("A"c) + 1)
                    i += 1
                End While
                ' Only a single-cell address works: "A1:B2" makes Integer.Parse throw a
                ' FormatException, unlike Excel, which returns the whole block.
                Return New Range(Me, Integer.Parse(s.Substring(i)), col)
            End Get
        End Property

        Public ReadOnly Property ActiveCell As Range
            Get
                If _activeCell Is Nothing Then
                    _activeCell = New Range(Me, 1, 1)
                End If
                Return _activeCell
            End Get
        End Property

        Friend Sub SetActiveCell(cell As Range)
            _activeCell = cell
            Activate()
        End Sub

        Public Sub [Select]()
            Activate()
        End Sub

        Public Sub Activate()
            If Workbook IsNot Nothing Then
                Workbook.Sheets.Active = Me
            End If
        End Sub

        ''' <summary>
        ''' Saves the whole workbook the sheet belongs to.
        ''' </summary>
        Public Sub SaveAs(filename As String)
            Workbook.SaveAs(filename)
        End Sub

        Private Shared Function Key(row As Integer, col As Integer) As Long
            Return CLng(row) * 100000L + col
        End Function

        Friend Function GetValue(row As Integer, col As Integer) As Object
            Dim v As Object = Nothing
            _cells.TryGetValue(Key(row, col), v)
            Return v
        End Function

        Friend Sub SetValue(row As Integer, col As Integer, value As Object)
            If value Is Nothing OrElse TypeOf value Is DBNull Then
                _cells.Remove(Key(row, col))
            Else
                _cells(Key(row, col)) = value
            End If
        End Sub

        Friend Sub WriteTo(sb As StringBuilder)
            sb.Append("[").Append(Name).Append("]").Append(vbLf)
            ' The last used column of each used row.
            Dim lastCols As New Dictionary(Of Integer, Integer)
            Dim lastRow As Integer = 0
            For Each k As Long In _cells.Keys
                Dim r As Integer = CInt(k \ 100000L)
                Dim c As Integer = CInt(k Mod 100000L)
                Dim known As Integer = 0
                lastCols.TryGetValue(r, known)
                lastCols(r) = Math.Max(known, c)
                lastRow = Math.Max(lastRow, r)
            Next
            For r As Integer = 1 To lastRow
                Dim lastCol As Integer = 0
                lastCols.TryGetValue(r, lastCol)
                For c As Integer = 1 To lastCol
                    If c > 1 Then
                        sb.Append(vbTab)
                    End If
                    sb.Append(Convert.ToString(GetValue(r, c)).Replace(vbTab, " ").Replace(vbCr, " ").Replace(vbLf, " "))
                Next
                sb.Append(vbLf)
            Next
        End Sub
    End Class

    ''' <summary>
    ''' One cell of a sheet. Cells(row, column) and Item count from this cell (Cells starts at A1).
    ''' </summary>
    Public Class Range
        Private ReadOnly _sheet As Worksheet
        Private ReadOnly _row As Integer
        Private ReadOnly _col As Integer

        Friend Sub New(sheet As Worksheet, row As Integer, col As Integer)
            _sheet = sheet
            _row = row
            _col = col
        End Sub

        ''' <summary>
        ''' Reading gives the cell as a Range; assigning sets that cell's value.
        ''' </summary>
        Default Public Property Item(rowIndex As Object, columnIndex As Object) As Object
            Get
                Return New Range(_sheet, _row + CInt(rowIndex) - 1, _col + CInt(columnIndex) - 1)
            End Get
            Set(value As Object)
                If TypeOf value Is Range Then
                    value = CType(value, Range).Value
                End If
                _sheet.SetValue(_row + CInt(rowIndex) - 1, _col + CInt(columnIndex) - 1, value)
            End Set
        End Property

        Public Property Value As Object
            Get
                Return _sheet.GetValue(_row, _col)
            End Get
            Set(value As Object)
                _sheet.SetValue(_row, _col, value)
            End Set
        End Property

        Public ReadOnly Property Text As Object
            Get
                ' Text is the stored value turned to a string with no number format, while Excel's
                ' Text gives the cell as it is displayed.
                Return Convert.ToString(Value)
            End Get
        End Property

        Public Function Offset(Optional rowOffset As Integer = 0, Optional columnOffset As Integer = 0) As Range
            Return New Range(_sheet, _row + rowOffset, _col + columnOffset)
        End Function

        Public Sub Activate()
            _sheet.SetActiveCell(Me)
        End Sub

        ''' <summary>
        ''' AutoFit does nothing in this stub; Excel resizes the columns or rows to fit their
        ''' contents.
        ''' </summary>
        Public Sub AutoFit()
        End Sub
    End Class

End Namespace
