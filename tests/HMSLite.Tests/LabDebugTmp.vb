Imports HMS_Lite
Public Class LabDebugTmp
    <Fact>
    Public Sub Dbg()
        Exec("delete from lab_client")
        Exec("insert into lab_client (recordid, clientid, namee, surname, testcat, check2) values ('LABS-3101','C','Kofi','Mensah','Haematology','Completed')")
        Dim err As String = "none"
        Dim outer = SignInTo("LAB/SCAN", "lab_screen", Sub(f)
            Dim ls = CType(f, lab_screen)
            PumpUntil(Function() Not ls.BackgroundWorker1.IsBusy AndAlso Not ls.BackgroundWorker2.IsBusy)
            Dim nf0 = HMS_Lite.My.MyProject.Forms.lab_new_form
            AddHandler nf0.BackgroundWorker2.RunWorkerCompleted, Sub(s, e) err = If(e.Error Is Nothing, "ok", e.Error.ToString())
            ls.ListView1.Items(0).Focused = True
            Dim inner = WithDialog(Sub() ls.UpdateClientDetailsToolStripMenuItem.PerformClick(), "lab_new_form", Sub(g)
                Dim nf = CType(g, lab_new_form)
                PumpUntil(Function() False, 3000)
                Console.WriteLine("SAME=" & (nf Is nf0) & " C4=" & nf.ComboBox4.Text & " T1=" & nf.TextBox1.Text & " B2=" & nf.Button2.Text & " ERR=" & err)
            End Sub)
            Console.WriteLine("INNER=" & inner)
        End Sub)
        Console.WriteLine("OUTER=" & outer)
    End Sub
End Class
