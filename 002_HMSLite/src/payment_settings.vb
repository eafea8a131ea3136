''' <summary>
''' Edits the settings new_payment reads and nothing else writes: the accounts receipt
''' (accprintreceipt "Yes"/"No", accwhatprint "mini"/"A4", accprintername) and the default
''' registration and OPD amounts.
''' </summary>
Public Class payment_settings

    Private Sub payment_settings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each printer As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
            ComboBox1.Items.Add(printer)
        Next
        ComboBox1.Text = My.Settings.accprintername
        ' Only the exact text "Yes" checks the box; any other stored value leaves it unchecked.
        CheckBox1.Checked = (My.Settings.accprintreceipt = "Yes")
        ' Only "A4" selects RadioButton2, and saving writes "mini" whenever it is not selected.
        RadioButton2.Checked = (My.Settings.accwhatprint = "A4")
        ' A stored amount outside the control's Minimum to Maximum range throws here when the form
        ' loads.
        NumericUpDown1.Value = My.Settings.defaultregamount
        NumericUpDown2.Value = My.Settings.defaultserviceamount
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        My.Settings.accprintername = ComboBox1.Text
        If CheckBox1.Checked Then
            My.Settings.accprintreceipt = "Yes"
        Else
            My.Settings.accprintreceipt = "No"
        End If
        If RadioButton2.Checked Then
            My.Settings.accwhatprint = "A4"
        Else
            My.Settings.accwhatprint = "mini"
        End If
        My.Settings.defaultregamount = NumericUpDown1.Value
        My.Settings.defaultserviceamount = NumericUpDown2.Value
        ' Without Save, the new values last only until the application exits.
        My.Settings.Save()
        Me.Close()
    End Sub
End Class
