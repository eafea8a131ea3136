<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class stock_item_sale_issues
    Inherits System.Windows.Forms.Form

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
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.ITalk_Listview5 = New HMS_Lite.iTalk.iTalk_Listview()
        Me.ColumnHeader107 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader110 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader111 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader112 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader113 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader114 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader115 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader116 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader117 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ITalk_Panel5 = New HMS_Lite.iTalk.iTalk_Panel()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.ITalk_Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label92
        '
        Me.Label92.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label92.AutoSize = True
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold)
        Me.Label92.ForeColor = System.Drawing.Color.DimGray
        Me.Label92.Location = New System.Drawing.Point(12, 468)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(185, 24)
        Me.Label92.TabIndex = 40
        Me.Label92.Text = "Total Amount GH₵"
        '
        'Label93
        '
        Me.Label93.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label93.AutoSize = True
        Me.Label93.BackColor = System.Drawing.Color.Transparent
        Me.Label93.Font = New System.Drawing.Font("Arial", 40.0!, System.Drawing.FontStyle.Bold)
        Me.Label93.ForeColor = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.Label93.Location = New System.Drawing.Point(194, 448)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(132, 63)
        Me.Label93.TabIndex = 39
        Me.Label93.Text = "0.00"
        '
        'ITalk_Listview5
        '
        Me.ITalk_Listview5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ITalk_Listview5.CheckBoxes = True
        Me.ITalk_Listview5.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader107, Me.ColumnHeader110, Me.ColumnHeader111, Me.ColumnHeader112, Me.ColumnHeader113, Me.ColumnHeader114, Me.ColumnHeader115, Me.ColumnHeader116, Me.ColumnHeader117, Me.ColumnHeader1})
        Me.ITalk_Listview5.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.ITalk_Listview5.FullRowSelect = True
        Me.ITalk_Listview5.GridLines = True
        Me.ITalk_Listview5.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ITalk_Listview5.Location = New System.Drawing.Point(10, 49)
        Me.ITalk_Listview5.Name = "ITalk_Listview5"
        Me.ITalk_Listview5.Size = New System.Drawing.Size(955, 386)
        Me.ITalk_Listview5.TabIndex = 34
        Me.ITalk_Listview5.UseCompatibleStateImageBehavior = False
        Me.ITalk_Listview5.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader107
        '
        Me.ColumnHeader107.Text = "Bill No."
        Me.ColumnHeader107.Width = 89
        '
        'ColumnHeader110
        '
        Me.ColumnHeader110.Text = "Product Name"
        Me.ColumnHeader110.Width = 322
        '
        'ColumnHeader111
        '
        Me.ColumnHeader111.Text = "Qty"
        Me.ColumnHeader111.Width = 77
        '
        'ColumnHeader112
        '
        Me.ColumnHeader112.Text = "UOM"
        Me.ColumnHeader112.Width = 101
        '
        'ColumnHeader113
        '
        Me.ColumnHeader113.Text = "Expiring"
        Me.ColumnHeader113.Width = 0
        '
        'ColumnHeader114
        '
        Me.ColumnHeader114.Text = "Price"
        Me.ColumnHeader114.Width = 168
        '
        'ColumnHeader115
        '
        Me.ColumnHeader115.Text = "Amount"
        Me.ColumnHeader115.Width = 77
        '
        'ColumnHeader116
        '
        Me.ColumnHeader116.Text = "Teller"
        Me.ColumnHeader116.Width = 130
        '
        'ColumnHeader117
        '
        Me.ColumnHeader117.Text = "Date"
        Me.ColumnHeader117.Width = 273
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "From"
        Me.ColumnHeader1.Width = 200
        '
        'ITalk_Panel5
        '
        Me.ITalk_Panel5.BackColor = System.Drawing.Color.Transparent
        Me.ITalk_Panel5.Controls.Add(Me.Label63)
        Me.ITalk_Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.ITalk_Panel5.Location = New System.Drawing.Point(0, 0)
        Me.ITalk_Panel5.Name = "ITalk_Panel5"
        Me.ITalk_Panel5.Padding = New System.Windows.Forms.Padding(5)
        Me.ITalk_Panel5.Size = New System.Drawing.Size(970, 43)
        Me.ITalk_Panel5.TabIndex = 21
        Me.ITalk_Panel5.Text = "ITalk_Panel5"
        '
        'Label63
        '
        Me.Label63.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label63.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.Label63.ForeColor = System.Drawing.Color.White
        Me.Label63.Location = New System.Drawing.Point(5, 5)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(960, 33)
        Me.Label63.TabIndex = 1
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'stock_item_sale_issues
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(970, 523)
        Me.Controls.Add(Me.Label92)
        Me.Controls.Add(Me.Label93)
        Me.Controls.Add(Me.ITalk_Listview5)
        Me.Controls.Add(Me.ITalk_Panel5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "stock_item_sale_issues"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stock Item Sale Issues"
        Me.ITalk_Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ITalk_Panel5 As iTalk.iTalk_Panel
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents ITalk_Listview5 As iTalk.iTalk_Listview
    Friend WithEvents ColumnHeader107 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader110 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader111 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader112 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader113 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader114 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader115 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader116 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader117 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
End Class
