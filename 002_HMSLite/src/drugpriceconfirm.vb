''' <summary>
''' Confirms a drug's price: the chosen value is copied into add_item's NumericUpDown6 before
''' addtokart runs, or the dialog just closes.
''' </summary>
Public Class drugpriceconfirm
    Private Sub ITalk_Button_12_Click(sender As Object, e As System.EventArgs) Handles ITalk_Button_21.Click
        Me.Close()
    End Sub

    Private Sub ITalk_Button_11_Click(sender As Object, e As System.EventArgs) Handles ITalk_Button_11.Click


        add_item.NumericUpDown6.Value = NumericUpDown2.Value
        add_item.addtokart()

        Me.Close()

    End Sub

    Private Sub drugpriceconfirm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
