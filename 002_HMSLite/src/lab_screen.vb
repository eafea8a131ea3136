' Partial class for a lab form that opens maximized, shows three images from an image list, and
' has a button that opens lab_new_form as a modal dialog. The fields are declared WithEvents so
' that methods in any part of this class can attach to their events with Handles clauses, as the
' Load and Click handlers below do.
Imports System.ComponentModel
Imports MySql.Data.MySqlClient
Imports Microsoft.Reporting.WinForms
Imports System.Drawing.Printing
Imports MyBarcode.BarCode
Partial Public Class lab_screen
    Inherits Syncfusion.WinForms.Controls.SfForm

    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label6 As Label
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents ColumnHeader40 As ColumnHeader
    Friend WithEvents ColumnHeader41 As ColumnHeader
    Friend WithEvents ColumnHeader42 As ColumnHeader
    Friend WithEvents ColumnHeader43 As ColumnHeader
    Friend WithEvents ColumnHeader44 As ColumnHeader
    Friend WithEvents ColumnHeader45 As ColumnHeader
    Friend WithEvents ColumnHeader46 As ColumnHeader
    ''' <summary>
    ''' As a BackgroundWorker, its DoWork event runs off the UI thread, so handlers for that event
    ''' must not update the list views or other controls directly; RunWorkerCompleted and
    ''' ProgressChanged are the events meant for that.
    ''' </summary>
    Friend WithEvents loadtables As System.ComponentModel.BackgroundWorker
    Friend WithEvents ColumnHeader19 As ColumnHeader
    Friend WithEvents ListView4 As ListView
    Friend WithEvents ColumnHeader20 As ColumnHeader
    Friend WithEvents ColumnHeader21 As ColumnHeader
    Friend WithEvents ColumnHeader22 As ColumnHeader
    Friend WithEvents ColumnHeader23 As ColumnHeader
    Friend WithEvents ColumnHeader24 As ColumnHeader
    Friend WithEvents ListView5 As ListView
    Friend WithEvents ColumnHeader25 As ColumnHeader
    Friend WithEvents ColumnHeader26 As ColumnHeader
    Friend WithEvents ColumnHeader27 As ColumnHeader
    Friend WithEvents ColumnHeader28 As ColumnHeader
    Friend WithEvents ColumnHeader29 As ColumnHeader
    Friend WithEvents ListView6 As ListView
    Friend WithEvents ColumnHeader30 As ColumnHeader
    Friend WithEvents ColumnHeader31 As ColumnHeader
    Friend WithEvents ColumnHeader32 As ColumnHeader
    Friend WithEvents ColumnHeader33 As ColumnHeader
    Friend WithEvents ColumnHeader34 As ColumnHeader
    Friend WithEvents ListView7 As ListView
    Friend WithEvents ColumnHeader35 As ColumnHeader
    Friend WithEvents ColumnHeader36 As ColumnHeader
    Friend WithEvents ColumnHeader37 As ColumnHeader
    Friend WithEvents ColumnHeader38 As ColumnHeader
    Friend WithEvents ColumnHeader47 As ColumnHeader
    Friend WithEvents ListView8 As ListView
    Friend WithEvents ColumnHeader48 As ColumnHeader
    Friend WithEvents ColumnHeader49 As ColumnHeader
    Friend WithEvents ColumnHeader50 As ColumnHeader
    Friend WithEvents ColumnHeader51 As ColumnHeader
    Friend WithEvents ColumnHeader52 As ColumnHeader
    Friend WithEvents ColumnHeader53 As ColumnHeader
    Friend WithEvents ITalk_Button_28 As iTalk.iTalk_Button_2

    ''' <summary>
    ''' Images are chosen by position in ImageList1, so reordering the list changes which picture
    ''' shows in each box. The list needs at least four images, because index 3 is read and a
    ''' missing index makes the indexer throw.
    ''' </summary>
    Private Sub lab_screen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Maximized
        PictureBox5.Image = ImageList1.Images(2)
        PictureBox6.Image = ImageList1.Images(1)
        PictureBox7.Image = ImageList1.Images(3)
    End Sub


    ''' <summary>
    ''' Close runs first so any copy of lab_new_form that is already open is shut before the dialog
    ''' opens. ShowDialog then blocks this form until the dialog is dismissed.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        lab_new_form.Close()
        lab_new_form.ShowDialog()


    End Sub
End Class
