<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class autosaved_transactions
    Inherits MetroFramework.Forms.MetroForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ITalk_Button_24 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.savedbills_list = New HMS_Lite.iTalk.iTalk_Listview()
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader27 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader28 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader29 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader30 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label39 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.autosaved_worker = New System.ComponentModel.BackgroundWorker()
        Me.ITalk_Panel1 = New HMS_Lite.iTalk.iTalk_Panel()
        Me.ITalk_Button_21 = New HMS_Lite.iTalk.iTalk_Button_2()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ITalk_Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ITalk_Button_24
        '
        Me.ITalk_Button_24.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_24.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.ITalk_Button_24.ForeColor = System.Drawing.Color.White
        Me.ITalk_Button_24.Image = Nothing
        Me.ITalk_Button_24.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_24.Location = New System.Drawing.Point(444, 32)
        Me.ITalk_Button_24.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ITalk_Button_24.Name = "ITalk_Button_24"
        Me.ITalk_Button_24.Size = New System.Drawing.Size(130, 35)
        Me.ITalk_Button_24.TabIndex = 35
        Me.ITalk_Button_24.Text = "Process Now"
        Me.ITalk_Button_24.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'savedbills_list
        '
        Me.savedbills_list.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.savedbills_list.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader24, Me.ColumnHeader25, Me.ColumnHeader26, Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30, Me.ColumnHeader1})
        Me.savedbills_list.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.savedbills_list.FullRowSelect = True
        Me.savedbills_list.GridLines = True
        Me.savedbills_list.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.savedbills_list.Location = New System.Drawing.Point(23, 183)
        Me.savedbills_list.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.savedbills_list.Name = "savedbills_list"
        Me.savedbills_list.Size = New System.Drawing.Size(990, 306)
        Me.savedbills_list.TabIndex = 34
        Me.savedbills_list.UseCompatibleStateImageBehavior = False
        Me.savedbills_list.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "S/No"
        Me.ColumnHeader24.Width = 117
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "Product Name"
        Me.ColumnHeader25.Width = 203
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "Qty"
        Me.ColumnHeader26.Width = 239
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "UOM"
        Me.ColumnHeader27.Width = 101
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "Expiring"
        Me.ColumnHeader28.Width = 152
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "Price"
        Me.ColumnHeader29.Width = 168
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "Amount"
        Me.ColumnHeader30.Width = 77
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "From"
        Me.ColumnHeader1.Width = 200
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Location = New System.Drawing.Point(764, 70)
        Me.Label39.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(16, 16)
        Me.Label39.TabIndex = 33
        Me.Label39.Text = "x"
        '
        'ComboBox5
        '
        Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox5.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(180, 35)
        Me.ComboBox5.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(261, 24)
        Me.ComboBox5.TabIndex = 32
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(80, 69)
        Me.Label32.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(113, 16)
        Me.Label32.TabIndex = 31
        Me.Label32.Text = "Customer Name:"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(687, 38)
        Me.Label33.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(74, 16)
        Me.Label33.TabIndex = 27
        Me.Label33.Text = "Employee:"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(687, 69)
        Me.Label34.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(42, 16)
        Me.Label34.TabIndex = 26
        Me.Label34.Text = "Date:"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(763, 38)
        Me.Label35.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(16, 16)
        Me.Label35.TabIndex = 29
        Me.Label35.Text = "x"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(195, 69)
        Me.Label36.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(16, 16)
        Me.Label36.TabIndex = 28
        Me.Label36.Text = "x"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(80, 38)
        Me.Label37.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(94, 16)
        Me.Label37.TabIndex = 30
        Me.Label37.Text = "Select Bill No:"
        '
        'ITalk_Panel1
        '
        Me.ITalk_Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ITalk_Panel1.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Panel1.Controls.Add(Me.ITalk_Button_21)
        Me.ITalk_Panel1.Controls.Add(Me.ITalk_Button_24)
        Me.ITalk_Panel1.Controls.Add(Me.Label34)
        Me.ITalk_Panel1.Controls.Add(Me.Label37)
        Me.ITalk_Panel1.Controls.Add(Me.Label39)
        Me.ITalk_Panel1.Controls.Add(Me.Label36)
        Me.ITalk_Panel1.Controls.Add(Me.ComboBox5)
        Me.ITalk_Panel1.Controls.Add(Me.Label35)
        Me.ITalk_Panel1.Controls.Add(Me.Label32)
        Me.ITalk_Panel1.Controls.Add(Me.Label33)
        Me.ITalk_Panel1.Location = New System.Drawing.Point(20, 60)
        Me.ITalk_Panel1.Name = "ITalk_Panel1"
        Me.ITalk_Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.ITalk_Panel1.Size = New System.Drawing.Size(993, 117)
        Me.ITalk_Panel1.TabIndex = 36
        Me.ITalk_Panel1.Text = "ITalk_Panel1"
        '
        'ITalk_Button_21
        '
        Me.ITalk_Button_21.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Button_21.Font = New System.Drawing.Font("Segoe UI", 14.0!)
        Me.ITalk_Button_21.ForeColor = System.Drawing.Color.White
        Me.ITalk_Button_21.Image = Nothing
        Me.ITalk_Button_21.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ITalk_Button_21.Location = New System.Drawing.Point(444, 73)
        Me.ITalk_Button_21.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.ITalk_Button_21.Name = "ITalk_Button_21"
        Me.ITalk_Button_21.Size = New System.Drawing.Size(130, 33)
        Me.ITalk_Button_21.TabIndex = 35
        Me.ITalk_Button_21.Text = "Delete"
        Me.ITalk_Button_21.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1})
        Me.StatusStrip1.Location = New System.Drawing.Point(20, 492)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(993, 22)
        Me.StatusStrip1.TabIndex = 37
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 17)
        '
        'autosaved_transactions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BorderStyle = MetroFramework.Forms.MetroFormBorderStyle.FixedSingle
        Me.ClientSize = New System.Drawing.Size(1033, 534)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.savedbills_list)
        Me.Controls.Add(Me.ITalk_Panel1)
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.MaximizeBox = False
        Me.Name = "autosaved_transactions"
        Me.Style = MetroFramework.MetroColorStyle.Green
        Me.Text = "Unprocessed Bills (Auto Saved)"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ITalk_Panel1.ResumeLayout(False)
        Me.ITalk_Panel1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ITalk_Button_24 As iTalk.iTalk_Button_2
    Friend WithEvents savedbills_list As iTalk.iTalk_Listview
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader25 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader26 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader27 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader28 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader29 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader30 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents autosaved_worker As System.ComponentModel.BackgroundWorker
    Friend WithEvents ITalk_Panel1 As iTalk.iTalk_Panel
    Friend WithEvents ITalk_Button_21 As iTalk.iTalk_Button_2
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
End Class
