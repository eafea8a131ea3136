Imports System.Reflection
Imports MySql.Data.MySqlClient

' The forms are driven one test at a time, on one thread's message loop at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Database and message-loop helpers shared by the tests.</summary>
Public Module TestSupport
    Public Const Conn As String = "server=localhost; user id=root;port=3306; password=; database = hms_lite"

    ''' <summary>
    ''' The programs read their files beside the running executable (Application.StartupPath), which
    ''' under the test runner is the test host's folder: put the shipped files there once.
    ''' </summary>
    Public Sub ShipFiles()
        Dim here = AppDomain.CurrentDomain.BaseDirectory
        For Each name In {"serverip.txt", "no_image.png"}
            If IO.File.Exists(IO.Path.Combine(here, name)) Then IO.File.Copy(IO.Path.Combine(here, name), IO.Path.Combine(Application.StartupPath, name), True)
        Next
    End Sub

    Public Sub Exec(sql As String, ParamArray args() As Object)
        Using c As New MySqlConnection(Conn)
            c.Open()
            Using cmd As New MySqlCommand(sql, c)
                For i = 0 To args.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, args(i))
                Next
                cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Function Scalar(sql As String, ParamArray args() As Object) As Object
        Using c As New MySqlConnection(Conn)
            c.Open()
            Using cmd As New MySqlCommand(sql, c)
                For i = 0 To args.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, args(i))
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>Pumps the message loop until the condition holds or the time runs out.</summary>
    Public Function PumpUntil(cond As Func(Of Boolean), Optional ms As Integer = 15000) As Boolean
        Dim sw = Stopwatch.StartNew()
        Do
            Application.DoEvents()
            If cond() Then Return True
            Threading.Thread.Sleep(20)
        Loop While sw.ElapsedMilliseconds < ms
        Return cond()
    End Function

    ''' <summary>How many of Messages and WithDialog are running, one inside another.</summary>
    Private Depth As Integer

    ''' <summary>
    ''' Runs the action and answers every message box it shows (OK, or the given button), from a
    ''' timer on this thread; returns the texts shown, one a line. Only the innermost running
    ''' helper answers, so nested helpers never race for one box.
    ''' </summary>
    Public Function Messages(action As Action, Optional answer As DialogResult = DialogResult.OK) As String
        Depth += 1
        Dim level = Depth
        Dim seen As New List(Of String)
        Try
            WhileTicking(100, Sub()
                                  If Depth <> level Then Return
                                  For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                      If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible AndAlso f.DialogResult = DialogResult.None Then
                                          seen.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                          f.DialogResult = answer
                                      End If
                                  Next
                              End Sub,
                         Sub()
                             action()
                             PumpUntil(Function() False, 300)
                         End Sub)
        Finally
            Depth -= 1
        End Try
        Return String.Join(vbLf, seen)
    End Function

    ''' <summary>
    ''' Runs the action, which opens a form named formName modally; once it is shown, onOpen looks at
    ''' it, then it is closed (a form that closed itself is left closed). Message boxes on the way
    ''' that no inner helper answers are answered with the given button; returns their texts.
    ''' </summary>
    Public Function WithDialog(action As Action, formName As String, onOpen As Action(Of Form), Optional answer As DialogResult = DialogResult.OK) As String
        Dim failure As Exception = Nothing
        Dim opened = False
        Dim text As String = Nothing
        WhileTicking(100, Sub()
                              If opened Then Return
                              Dim f = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.GetType().Name = formName AndAlso x.Visible)
                              If f Is Nothing Then Return
                              opened = True
                              Try
                                  onOpen(f)
                              Catch ex As Exception
                                  failure = ex
                              End Try
                              If Not f.IsDisposed AndAlso f.Visible Then f.Close()
                          End Sub,
                     Sub() text = Messages(action, answer))
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
        Assert.True(opened, formName & " did not open")
        Return text
    End Function

    ''' <summary>
    ''' Runs the action and answers each file dialog it opens (Save or Open) with the given path,
    ''' typed into the dialog's name box and confirmed with its button.
    ''' </summary>
    Public Sub WithFile(action As Action, file As String)
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        WhileTicking(200, Sub()
                              For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                  If f.GetType().Name = "DialogForm" AndAlso f.Visible Then
                                      Dim dialog = f.GetType().GetField("owner", flags).GetValue(f)
                                      CType(GetType(FileDialog).GetField("fileNameComboBox", flags).GetValue(dialog), ComboBox).Text = file
                                      CType(GetType(FileDialog).GetField("openSaveButton", flags).GetValue(dialog), Button).PerformClick()
                                  End If
                              Next
                          End Sub, action)
    End Sub

    ''' <summary>Runs the action while a timer on this thread calls tick every interval milliseconds.</summary>
    Private Sub WhileTicking(interval As Integer, tick As Action, action As Action)
        Dim t As New Timer With {.Interval = interval}
        AddHandler t.Tick, Sub() tick()
        t.Start()
        Try
            action()
        Finally
            t.Stop()
            t.Dispose()
        End Try
    End Sub

    ''' <summary>The texts that nested helpers returned, the empty ones left out, one a line.</summary>
    Public Function Said(ParamArray texts() As String) As String
        Return String.Join(vbLf, texts.Where(Function(t) t <> ""))
    End Function

    ''' <summary>Raises a control's own event (OnKeyDown, OnMouseUp, OnDoubleClick, OnCellMouseUp, ...) as Windows Forms does.</summary>
    Public Sub Fire(c As Control, onEvent As String, e As EventArgs)
        c.GetType().GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {e})
    End Sub

    ''' <summary>Calls a form's own (private) handler by name, as its Handles clause would.</summary>
    Public Sub Raise(target As Object, handler As String, Optional e As EventArgs = Nothing)
        target.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(target, New Object() {target, If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>002's start form, shown as the program shows it at start (its default instance).</summary>
    Public Function MainForm() As HMS_Lite.main_form
        ShipFiles()
        Dim m = HMS_Lite.My.MyProject.Forms.main_form
        If Not m.Visible Then
            m.Show()
            PumpUntil(Function() m.Visible, 5000)
            PumpUntil(Function() False, 300)
        End If
        Return m
    End Function

    ''' <summary>Fills main_form's sign-in panel (area, user, password); the caller clicks Login.</summary>
    Public Function TypeSignIn(area As String, Optional user As String = "admin", Optional password As String = "admin") As HMS_Lite.main_form
        Dim m = MainForm()
        m.Panel11.Show()
        m.MetroComboBox1.Text = area
        m.MetroTextBox5.Text = user
        m.MetroTextBox4.Text = password
        Return m
    End Function

    ''' <summary>
    ''' Signs in to an area whose screen opens modally, and hands that screen (formName) to onOpen
    ''' while it is shown; it is closed after. Returns the texts of the message boxes on the way.
    ''' </summary>
    Public Function SignInTo(area As String, formName As String, onOpen As Action(Of Form)) As String
        Dim m = TypeSignIn(area)
        Return WithDialog(Sub() m.ITalk_Button_23.PerformClick(), formName, onOpen)
    End Function
End Module
