Imports HMS_Lite

''' <summary>002, A1-A5: the accounts jobs from the ACCOUNTS sign-in (accounts_main and the forms it opens).</summary>
Public Class AccountsTests

    Private Shared ReadOnly Day1 As New Date(2024, 3, 4)
    Private Shared ReadOnly Day2 As New Date(2024, 3, 6)

    ''' <summary>Two patients of payer "Acme Ltd", one of another payer, a visit each; no payments or expenses.</summary>
    Private Shared Sub Seed()
        Exec("delete from payments")
        Exec("delete from journalposting")
        Exec("delete from sales")
        Exec("delete from patient_reg")
        Exec("delete from visit_details")
        For Each p In {({"R001", "Mensah", "Kofi", "Acme Ltd", "AC-1"}), ({"R002", "Owusu", "Ama", "Acme Ltd", "AC-2"}), ({"R003", "Boateng", "Yaw", "Other Co", "OC-1"})}
            Exec("insert into patient_reg (reg_no, surname, othernames, payeeinfo1, payeeinfo2) values (@p0,@p1,@p2,@p3,@p4)", p(0), p(1), p(2), p(3), p(4))
            Exec("insert into visit_details (reg_no, visitid, startvisit, endvisit) values (@p0,@p1,'09:00','10:00')", p(0), "V-" & p(0))
        Next
        Dim s = HMS_Lite.My.MySettings.Default
        s.accprintreceipt = "No"
        s.accwhatprint = "mini"
        s.accprintername = ""
        s.defaultregamount = 0
        s.defaultserviceamount = 0
        s.Save()
    End Sub

    ''' <summary>Picks the patient in search_customer, opened by new_payment's "Select Customer".</summary>
    Private Shared Sub PickCustomer(np As new_payment, regno As String)
        WithDialog(Sub() np.Button6.PerformClick(), "search_customer",
                   Sub(f)
                       Dim sc = DirectCast(f, search_customer)
                       Dim row = sc.MetroGrid1gate.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(2).Value) = regno)
                       sc.MetroGrid1gate.ClearSelection()
                       row.Selected = True
                       Raise(sc, "MetroGrid1gate_DoubleClick")
                   End Sub)
    End Sub

    ''' <summary>Fills and saves one payment in new_payment; returns the message texts.</summary>
    Private Shared Function Pay(np As new_payment, regno As String, service As String, detail As String, amount As Decimal, day As Date) As String
        PickCustomer(np, regno)
        np.ComboBox1.SelectedItem = service
        If detail <> "" Then np.MetroGrid1.Rows.Add(detail)
        np.NumericUpDown4.Value = amount
        np.DateTimePicker1.Value = day
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub() Console.WriteLine("forms: " & String.Join(",", Application.OpenForms.Cast(Of Form).Select(Function(x) x.GetType().Name & If(x.Visible, "+", "-"))))
        t.Start()
        Dim r = Messages(Sub() np.ITalk_Button_11.PerformClick())
        t.Stop()
        Return r
    End Function

    <Fact>
    Public Sub A1_PaymentIsStoredWithServiceAmountPatientAndReceipt()
        Seed()
        Console.WriteLine("probe0 [" & Messages(Sub() Console.WriteLine("res0=" & MessageBox.Show("hello0").ToString())) & "]")
        Dim shown = ""
        shown = SignInTo("ACCOUNTS", "accounts_main",
            Sub(f)
                Dim am = DirectCast(f, accounts_main)
                am.MetroTile5.PerformClick()
                WithDialog(Sub() am.ITalk_Button_11.PerformClick(), "new_payment",
                    Sub(g)
                        Dim np = DirectCast(g, new_payment)
                        Console.WriteLine("in new_payment")
                        Dim sw = Stopwatch.StartNew()
                        Dim tf As New Form
                        Dim tt As New Timer With {.Interval = 300}
                        AddHandler tt.Tick, Sub()
                                                tt.Stop()
                                                Console.WriteLine("closing tf")
                                                tf.Close()
                                            End Sub
                        tt.Start()
                        Console.WriteLine("tf=" & tf.ShowDialog().ToString() & " " & sw.ElapsedMilliseconds)
                        sw.Restart()
                        Console.WriteLine("probe [" & Messages(Sub() Console.WriteLine("res=" & MessageBox.Show("hello").ToString() & " " & sw.ElapsedMilliseconds)) & "]")
                        Dim r = Pay(np, "R001", "Drugs", "Paracetamol", 45.5D, Day1)
                        Console.WriteLine("pay returned [" & r & "]")
                        shown &= r
                        Console.WriteLine("TB1=" & np.TextBox1.Text & " visit=" & np.ComboBox3.Text & " title=" & np.Text & " type=" & np.ComboBox1.Text & " canselect=" & np.ITalk_Button_11.CanSelect & " vis=" & np.ITalk_Button_11.Visible & " en=" & np.ITalk_Button_11.Enabled & " n=" & Scalar("select count(*) from payments").ToString())
                    End Sub)
            End Sub) & shown
        Console.WriteLine("shown=" & shown)
        Assert.Contains("Sucess", shown)
        Assert.Equal(1L, Scalar("select count(*) from payments"))
        Assert.Equal("Drugs|Paracetamol|45.50|R001|Mensah Kofi|V-R001|Monday, March 04, 2024|admin", Scalar("select concat_ws('|',forservice,detail,amount,reg_no,namee,visitid,dateadded,postedby) from payments"))
    End Sub
End Class
