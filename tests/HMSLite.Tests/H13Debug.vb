Imports HMS_Lite
Public Class H13Debug
    <Fact>
    Public Sub Dbg()
        SignInTo("PHARMACY", "pharmacy_main", Sub(f)
            Dim pm = DirectCast(f, pharmacy_main)
            Raise(pm, "ToolStripMenuItem18_Click")
            pm.ITalk_Button_115.PerformClick()
            Dim b = pm.ITalk_Button_22
            Dim s = ""
            Dim c As Control = b
            While c IsNot Nothing
                s &= c.Name & " vis=" & c.Visible & " en=" & c.Enabled & " canSel=" & c.CanSelect & vbLf
                c = c.Parent
            End While
            s &= "b13 canSel=" & pm.Button13.CanSelect & " text22=" & b.Text & vbLf
            Console.WriteLine(s)
            Dim m = Messages(Sub() b.PerformClick())
            Console.WriteLine("msg=[" & m & "] label10=" & pm.Label10.Text)
            Console.WriteLine("pr=" & HMS_Lite.My.MySettings.Default.printreceipt & " pn=" & HMS_Lite.My.MySettings.Default.printername & " count=" & pm.ITalk_Listview6.Items.Count)
            Console.WriteLine("msg2=[" & Messages(Sub() pm.pay()) & "]")
            Dim t As New Timer With {.Interval = 200}
            Dim n = 0
            AddHandler t.Tick, Sub()
                                   n += 1
                                   For Each fm As Form In Application.OpenForms
                                       Console.WriteLine("tick " & n & " " & fm.GetType().Name & " vis=" & fm.Visible & " txt=" & fm.Text)
                                       If fm.GetType().Name = "MessageBoxForm" Then Console.WriteLine("  text=" & CStr(fm.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(fm)))
                                   Next
                                   If n > 3 Then t.Stop()
                               End Sub
            t.Start()
            Dim r = MsgBox("hello")
            Console.WriteLine("r=" & r.ToString())
        End Sub)
    End Sub
End Class
