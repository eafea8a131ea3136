' Declares a MetroFramework form: its designer-held controls (a context menu with remove and edit
' items, combo boxes, a list view with many column headers, a progress bar, a file dialog, a
' background worker and buttons) together with form-level MySQL connection, command and reader
' fields and working state. The constructor builds the controls through InitializeComponent.
' Dispose releases the designer's component container before the base form cleans up.
Imports MetroFramework
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class add_item
    Inherits MetroFramework.Forms.MetroForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events with Handles clauses, and Friend
    ''' lets other code in the same assembly reach the controls.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RemoveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents ITalk_Label19 As iTalk.iTalk_Label
    Friend WithEvents ColumnHeader16 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ITalk_Button_13 As iTalk.iTalk_Button_1
    Friend WithEvents pblist As System.Windows.Forms.ProgressBar
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader25 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader26 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader27 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader28 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader29 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader30 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader31 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader32 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents MetroTextBox8 As MetroFramework.Controls.MetroTextBox
    Friend WithEvents ITalk_Label20 As iTalk.iTalk_Label
    Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
    Friend WithEvents ITalk_Button_22 As iTalk.iTalk_Button_2

    ''' <summary>
    ''' The connection, command and reader are fields rather than locals, so every member of the
    ''' class shares one instance of each.
    ''' </summary>
    Private mysqlconn As MySqlConnection
    Private sqlstr, sql As String
    Private cmd As MySqlCommand
    Private dr As MySqlDataReader
    Dim role As String
    ''' <summary>
    ''' Decimal keeps exact base-10 values, and the field starts at zero until code assigns it.
    ''' </summary>
    Dim sellingpricex As Decimal = 0.0
    Dim workbookfile As String
    Dim counter As Integer = 0
    ''' <summary>
    ''' The list is created along with the form, so it starts empty but is never Nothing when first
    ''' read.
    ''' </summary>
    Dim MyExcelRowList As New List(Of MyExcelRows)

    ''' <summary>
    ''' InitializeComponent must run first so the controls exist before any setup that follows it.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the components throws.
        Try
            ' The container is disposed only on an explicit Dispose call (disposing True) and is
            ' skipped when it was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
