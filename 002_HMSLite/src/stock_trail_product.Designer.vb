<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class stock_trail_product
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(stock_trail_product))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.stockmanualupdates = New System.ComponentModel.BackgroundWorker()
        Me.ITalk_Listview3 = New HMS_Lite.iTalk.iTalk_Listview()
        Me.ColumnHeader40 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader42 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader43 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader44 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader46 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader47 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader38 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader45 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(894, 76)
        Me.Panel1.TabIndex = 14
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(894, 76)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Warning-icon.png")
        Me.ImageList1.Images.SetKeyName(1, "Bright_idea_lightbulb_solution_bulb-512.png")
        Me.ImageList1.Images.SetKeyName(2, "arrowin.png")
        Me.ImageList1.Images.SetKeyName(3, "arrowout.png")
        Me.ImageList1.Images.SetKeyName(4, "collaboration.png")
        Me.ImageList1.Images.SetKeyName(5, "check-sign-in-a-rounded-black-square.png")
        '
        'stockmanualupdates
        '
        '
        'ITalk_Listview3
        '
        Me.ITalk_Listview3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ITalk_Listview3.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader40, Me.ColumnHeader42, Me.ColumnHeader43, Me.ColumnHeader44, Me.ColumnHeader46, Me.ColumnHeader47, Me.ColumnHeader38, Me.ColumnHeader45, Me.ColumnHeader1})
        Me.ITalk_Listview3.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.ITalk_Listview3.FullRowSelect = True
        Me.ITalk_Listview3.GridLines = True
        Me.ITalk_Listview3.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.ITalk_Listview3.LargeImageList = Me.ImageList1
        Me.ITalk_Listview3.Location = New System.Drawing.Point(1, 74)
        Me.ITalk_Listview3.Name = "ITalk_Listview3"
        Me.ITalk_Listview3.Size = New System.Drawing.Size(890, 347)
        Me.ITalk_Listview3.SmallImageList = Me.ImageList1
        Me.ITalk_Listview3.TabIndex = 13
        Me.ITalk_Listview3.UseCompatibleStateImageBehavior = False
        Me.ITalk_Listview3.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader40
        '
        Me.ColumnHeader40.Text = "Prod. Name"
        Me.ColumnHeader40.Width = 193
        '
        'ColumnHeader42
        '
        Me.ColumnHeader42.Text = "Gen Name"
        Me.ColumnHeader42.Width = 178
        '
        'ColumnHeader43
        '
        Me.ColumnHeader43.Text = "Qty"
        Me.ColumnHeader43.Width = 88
        '
        'ColumnHeader44
        '
        Me.ColumnHeader44.Text = "Cost Price"
        Me.ColumnHeader44.Width = 89
        '
        'ColumnHeader46
        '
        Me.ColumnHeader46.Text = "Sell Price"
        Me.ColumnHeader46.Width = 82
        '
        'ColumnHeader47
        '
        Me.ColumnHeader47.Text = "Operation Performed"
        Me.ColumnHeader47.Width = 218
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = "Adjusted By"
        Me.ColumnHeader38.Width = 169
        '
        'ColumnHeader45
        '
        Me.ColumnHeader45.Text = "Date Adjusted"
        Me.ColumnHeader45.Width = 227
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 420)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(894, 98)
        Me.Panel2.TabIndex = 15
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(894, 98)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Total Remaining:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'stock_trail_product
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(894, 518)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ITalk_Listview3)
        Me.Name = "stock_trail_product"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stock Trail of Product"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ITalk_Listview3 As HMS_Lite.iTalk.iTalk_Listview
    Friend WithEvents ColumnHeader40 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader42 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader43 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader44 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader46 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader47 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader38 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader45 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents stockmanualupdates As System.ComponentModel.BackgroundWorker
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
