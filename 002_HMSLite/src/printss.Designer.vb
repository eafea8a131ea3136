<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class printss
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
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.EaN13Barcode1 = New MyBarcode.EAN13Barcode()
        Me.SuspendLayout()
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.Size = New System.Drawing.Size(685, 517)
        Me.ReportViewer1.TabIndex = 0
        '
        'EaN13Barcode1
        '
        Me.EaN13Barcode1.BackColor = System.Drawing.Color.White
        Me.EaN13Barcode1.BarHeight = 0R
        Me.EaN13Barcode1.BarWidth = 0.33R
        Me.EaN13Barcode1.Font = New System.Drawing.Font("Arial", 18.0!)
        Me.EaN13Barcode1.Location = New System.Drawing.Point(97, 65)
        Me.EaN13Barcode1.Margin = New System.Windows.Forms.Padding(7, 6, 7, 6)
        Me.EaN13Barcode1.Name = "EaN13Barcode1"
        Me.EaN13Barcode1.ShowBarcodeText = False
        Me.EaN13Barcode1.ShowCheckSum = False
        Me.EaN13Barcode1.Size = New System.Drawing.Size(204, 143)
        Me.EaN13Barcode1.TabIndex = 1
        Me.EaN13Barcode1.Value = "000000000000"
        '
        'printss
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(685, 517)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Controls.Add(Me.EaN13Barcode1)
        Me.Name = "printss"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lab Report Print Dialog"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents EaN13Barcode1 As MyBarcode.EAN13Barcode
End Class
