''' <summary>
''' A customer picker form that binds its grid to dtmodule2 on load, adds an image column and cycles
''' nine avatar images down the rows. Typing in the text box selects the first row whose second
''' column starts with the typed text, ignoring case. Double-clicking a row copies that row's second
''' and third column values, joined by underscores, into a field on another form. Which form gets
''' the values depends only on this form's caption, so the caller must set Me.Text before showing
''' it.
''' </summary>
Public Class search_customer
    ''' <summary>
    ''' Late bound as Object, so the `.text` call on the found control is resolved at run time.
    ''' </summary>
    Dim oObjcombobox1 As Object

    Private Sub search_customer_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        showdata3()
    End Sub


    Public Sub showdata3()
        ' The 48-pixel row height matches the image size, so each avatar fills its cell.
        MetroGrid1gate.RowTemplate.Height = 48

        Dim oImageList = New ImageList()
        oImageList.ColorDepth = ColorDepth.Depth32Bit
        oImageList.ImageSize = New Size(48, 48)

        oImageList.Images.Add(My.Resources.use1)
        oImageList.Images.Add(My.Resources.use2)
        oImageList.Images.Add(My.Resources.use3)
        oImageList.Images.Add(My.Resources.use4)
        oImageList.Images.Add(My.Resources.use5)
        oImageList.Images.Add(My.Resources.use6)
        oImageList.Images.Add(My.Resources.use7)
        oImageList.Images.Add(My.Resources.use8)
        oImageList.Images.Add(My.Resources.use9)


        Try
            With MetroGrid1gate
                .MultiSelect = False
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .AutoSize = True
                .AutoGenerateColumns = True
                .Font = New Font("Segoe UI", 10, FontStyle.Regular)

                Dim oCol As New DataGridViewImageColumn()
                oCol.Name = "Image"
                oCol.HeaderText = "Image"
                oCol.ImageLayout = DataGridViewImageCellLayout.Zoom
                .Columns.Add(oCol)

                .DataSource = dtmodule2


                .Columns(1).Width = 200

                ' The counter cycles 0 to 8, so row n gets image n mod 9; for example, the tenth
                ' row (index 9) gets image 0 again.
                Dim oCounter = 0
                For Each mrow As DataGridViewRow In MetroGrid1gate.Rows

                    If (oCounter = 0) Then
                        mrow.Cells(0).Value = oImageList.Images(0)
                        oCounter = 1
                    ElseIf (oCounter = 1) Then
                        mrow.Cells(0).Value = oImageList.Images(1)
                        oCounter = 2
                    ElseIf (oCounter = 2) Then
                        mrow.Cells(0).Value = oImageList.Images(2)
                        oCounter = 3
                    ElseIf (oCounter = 3) Then
                        mrow.Cells(0).Value = oImageList.Images(3)
                        oCounter = 4
                    ElseIf (oCounter = 4) Then
                        mrow.Cells(0).Value = oImageList.Images(4)
                        oCounter = 5
                    ElseIf (oCounter = 5) Then
                        mrow.Cells(0).Value = oImageList.Images(5)
                        oCounter = 6
                    ElseIf (oCounter = 6) Then
                        mrow.Cells(0).Value = oImageList.Images(6)
                        oCounter = 7
                    ElseIf (oCounter = 7) Then
                        mrow.Cells(0).Value = oImageList.Images(7)
                        oCounter = 8
                    ElseIf (oCounter = 8) Then
                        mrow.Cells(0).Value = oImageList.Images(8)
                        oCounter = 0
                    End If
                Next
            End With
        Catch ex As Exception
            ' On any error the message is shown and the form stays open with whatever was bound.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub MetroTextBox1_TextChanged(sender As Object, e As EventArgs) Handles MetroTextBox1.TextChanged
        Dim txt As [String] = MetroTextBox1.Text
        ' Rows are scanned from the top and the loop returns on the first match, so at most one
        ' cell is selected. An empty box matches the first row, because every string starts with
        ' "".
        For i = 0 To MetroGrid1gate.Rows.Count - 1 Step +1
            If MetroGrid1gate.Rows(i).Cells(1).Value.ToString().StartsWith(txt, True, System.Globalization.CultureInfo.InvariantCulture) = True Then
                MetroGrid1gate.ClearSelection()
                MetroGrid1gate.Rows(i).Cells(1).Selected = True
                Return
            End If
        Next
    End Sub

    Private Sub MetroGrid1gate_DoubleClick(sender As Object, e As EventArgs) Handles MetroGrid1gate.DoubleClick
        ' The caption selects the target field; an unmatched caption writes nothing.
        If Me.Text = "Search Customer - Admin" Then
            pharmacy_main.ComboBox1.Text = pharmacy_main.ComboBox1.Text & "_" & MetroGrid1gate.SelectedCells.Item(0).OwningRow.Cells(1).Value & "_" & MetroGrid1gate.SelectedCells.Item(0).OwningRow.Cells(2).Value
        ElseIf Me.Text = "Search Customer - Sales" Then
            counter_sales.ComboBox1.Text = counter_sales.ComboBox1.Text & "_" & MetroGrid1gate.SelectedCells.Item(0).OwningRow.Cells(1).Value & "_" & MetroGrid1gate.SelectedCells.Item(0).OwningRow.Cells(2).Value
        ElseIf Me.Text = "Search Payment" Then

            ' For payments and labs the field is replaced, while the sales branches append to the
            ' existing text.
            new_payment.TextBox1.Text = MetroGrid1gate.SelectedCells.Item(0).OwningRow.Cells(1).Value & "_" & MetroGrid1gate.SelectedCells.Item(0).OwningRow.Cells(2).Value
        ElseIf Me.Text = "Search LABS" Then
            lab_new_form.ComboBox6.Text = MetroGrid1gate.SelectedCells.Item(0).OwningRow.Cells(1).Value & "_" & MetroGrid1gate.SelectedCells.Item(0).OwningRow.Cells(2).Value
        ElseIf Me.Text = "Multi Counter - Sales" Then
            ' The selected tab's Tag holds a Form, which is searched recursively for a control
            ' named ComboBox1; the first one found is used.
            oObjcombobox1 = TryCast(multi_new_countersales.TabControl1.SelectedTab.Tag, Form).Controls.Find("ComboBox1", True).FirstOrDefault
            oObjcombobox1.text = oObjcombobox1.text & "_" & MetroGrid1gate.SelectedCells.Item(0).OwningRow.Cells(1).Value & "_" & MetroGrid1gate.SelectedCells.Item(0).OwningRow.Cells(2).Value
        End If
        ' Runs after every branch, so a double-click always closes the picker.
        Me.Close()
    End Sub
End Class
