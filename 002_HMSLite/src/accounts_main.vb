' Declares the accounts form on Syncfusion's SfForm. The constructor calls InitializeComponent,
' and Dispose releases the component container before the base form. Form-level fields hold two
' background workers, a status label, a progress bar, a button, MySQL connection, command and
' reader objects, and list, array and count state.
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class accounts_main
    Inherits Syncfusion.WinForms.Controls.SfForm

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block disposes the base form even if releasing the components throws.
        Try
            ' The components are released only on explicit disposal, never from finalization, and
            ' are skipped when no container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents runmerge As System.ComponentModel.BackgroundWorker
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents runmerge2 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ITalk_Button_25 As iTalk.iTalk_Button_2

    Dim mysqlconn As MySqlConnection
    Dim sqlstr As String
    Dim sql As String
    Dim cmd As MySqlCommand
    Dim dr As MySqlDataReader
    Dim datacontroller2 As New List(Of String)
    Dim arraylistt2() As String
    Dim whatsupcount2 As Integer

    Dim lvis As New ListView
End Class
