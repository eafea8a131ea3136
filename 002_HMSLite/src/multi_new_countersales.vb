' Hosts counter-sales child forms as MDI children and shows each one as a tab in TabControl1, with
' colored tab headers. When a child activates, a tab is created for it. The form and its tab point
' at each other through their Tag properties. Selecting a tab brings its form to the front, and
' closing the form disposes its tab. A value raised by multi_popcounterchange is written into the
' selected child's ComboBox2.
Imports System.Data.SqlClient
Imports MetroFramework
Imports MySql.Data.MySqlClient
Imports System.Runtime.InteropServices

Public Class multi_new_countersales
    <DllImport("user32.dll")>
    Public Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Boolean, ByVal lParam As Int32) As Integer
    End Function

    ''' <summary>
    ''' Message 11 is WM_SETREDRAW, sent through SendMessage to pause and resume painting of this
    ''' form.
    ''' </summary>
    Private Const WM_SETREDRAW As Integer = 11
    ''' <summary>
    ''' Copied into every new child's Label9 when it is created, while multi_name goes into the
    ''' child's mcounterusername.
    ''' </summary>
    Public multi_username As String
    Public multi_name As String
    Public hasinstallment As String
    ''' <summary>
    ''' Numbers new tabs and only ever increases, so the second child opened gets the suffix " - 2"
    ''' even if the first was closed.
    ''' </summary>
    Private tabcounter As Integer = 1
    Private fortabcontrolcolor As Integer = 0
    Private colorList As List(Of SolidBrush) = New List(Of SolidBrush)

    Private Sub multi_new_countersales_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        main_form.MetroTextBox4.Text = ""
    End Sub
    'ETO ANG TAB CONTROL FUNCTION FOR MULTI_NEW_COUNTERSALES
    Private Sub Form1_MdiChildActivate(ByVal sender As Object, ByVal e As EventArgs) Handles Me.MdiChildActivate
        ' With no active child left, the tab strip is hidden. It is shown again when the next
        ' child activates.
        If Me.ActiveMdiChild Is Nothing Then
            TabControl1.Visible = False
        Else
            Me.ActiveMdiChild.WindowState = FormWindowState.Maximized
            ' A child whose Tag is still Nothing has no tab yet, so each child gets exactly one
            ' tab however often it reactivates.
            If Me.ActiveMdiChild.Tag Is Nothing Then
                'ADD TAB
                Dim newTabPage As New TabPage(Me.ActiveMdiChild.Text + " - " & tabcounter)
                tabcounter = tabcounter + 1
                newTabPage.Tag = Me.ActiveMdiChild
                ' The child's Tag is set before the tab is added and selected: under Mono, selecting
                ' an active child raises MdiChildActivate again, which must find the tab there.
                Me.ActiveMdiChild.Tag = newTabPage
                newTabPage.Parent = Me.TabControl1
                Me.TabControl1.SelectedTab = newTabPage
                ' The tab's lifetime is tied to its form: ActiveMdiChild_FormClosed disposes the
                ' tab when this child closes.
                AddHandler Me.ActiveMdiChild.FormClosed, AddressOf ActiveMdiChild_FormClosed
            End If
            If Me.TabControl1.Visible = False Then
                Me.TabControl1.Visible = True
            End If
        End If
    End Sub

    Private Sub ActiveMdiChild_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        ' The form's Tag holds its TabPage, set at activation, and disposing the page removes it
        ' from TabControl1.
        TryCast(TryCast(sender, Form).Tag, TabPage).Dispose()
    End Sub

    Private Sub tabcontrol1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TabControl1.SelectedIndexChanged
        ' Tabs without a Tag are ignored, since there is no form to bring forward.
        If Me.TabControl1.SelectedTab Is Nothing = False AndAlso Me.TabControl1.SelectedTab.Tag Is Nothing = False Then
            'ACTIVATE MDI CHILD
            SendMessage(Me.Handle, WM_SETREDRAW, False, 0)

            ' Painting is switched off while the form is selected and switched back on before the
            ' Refresh, so the switch is drawn once instead of in steps.
            TryCast(Me.TabControl1.SelectedTab.Tag, Form).Select()
            SendMessage(Me.Handle, WM_SETREDRAW, True, 0)
            Me.Refresh()
        End If
    End Sub
    'PARA KAPAG NAG ADD BANANG MDI CHILD SA TABCONTROL
    Private Sub AddFomrToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddFomrToolStripMenuItem.Click
        Dim fm As New multi_counter_sales
        ' MdiParent is set before Show, so showing the form raises MdiChildActivate and that
        ' creates its tab.
        fm.MdiParent = Me
        ' The same handler is attached again on every click.
        AddHandler multi_popcounterchange.EVENTNAME, AddressOf FUNCTIONAME


        fm.ShowIcon = True
        fm.Label9.Text = multi_username
        fm.mcounterusername = multi_name
        fm.Refresh()

        fm.WindowState = FormWindowState.Maximized
        fm.Show()
    End Sub


    Private Sub FUNCTIONAME(ByVal sender As Object, ByVal ValueToReturn As String)
        ' The text goes to the form of whichever tab is selected when the event fires. That form
        ' is found by searching all its nested controls for the name "ComboBox2", and the Text
        ' property is set late-bound through CObj.
        CObj(TryCast(TabControl1.SelectedTab.Tag, Form).Controls.Find("ComboBox2", True).FirstOrDefault).text = ValueToReturn
    End Sub

    Private Sub multi_new_countersales_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' These setup steps run in this order once the form loads.
        multiaddcolumns()
        addcolors()
        showpinneditems()
    End Sub

    Sub addcolors()
        ' colorList keeps adding on each call. colorList2 is cleared first, then refilled with the
        ' same 18 colors in the same order, so index i means the same color in both lists.
        colorList.Add(Brushes.Gold)
        colorList.Add(Brushes.LawnGreen)

        colorList.Add(Brushes.OrangeRed)
        colorList.Add(Brushes.DarkOrange)
        colorList.Add(Brushes.Violet)
        colorList.Add(Brushes.Pink)
        colorList.Add(Brushes.Orange)
        colorList.Add(Brushes.Bisque)
        colorList.Add(Brushes.OrangeRed)
        colorList.Add(Brushes.YellowGreen)
        colorList.Add(Brushes.MediumTurquoise)
        colorList.Add(Brushes.MistyRose)
        colorList.Add(Brushes.DarkSeaGreen)
        colorList.Add(Brushes.LightBlue)
        colorList.Add(Brushes.PaleTurquoise)
        colorList.Add(Brushes.LightPink)
        colorList.Add(Brushes.LightSteelBlue)
        colorList.Add(Brushes.Beige)

        colorList2.Clear()
        colorList2.Add(Color.Gold)
        colorList2.Add(Color.LawnGreen)
        colorList2.Add(Color.OrangeRed)
        colorList2.Add(Color.DarkOrange)
        colorList2.Add(Color.Violet)
        colorList2.Add(Color.Pink)
        colorList2.Add(Color.Orange)
        colorList2.Add(Color.Bisque)
        colorList2.Add(Color.OrangeRed)
        colorList2.Add(Color.YellowGreen)
        colorList2.Add(Color.MediumTurquoise)
        colorList2.Add(Color.MistyRose)
        colorList2.Add(Color.DarkSeaGreen)
        colorList2.Add(Color.LightBlue)
        colorList2.Add(Color.PaleTurquoise)
        colorList2.Add(Color.LightPink)
        colorList2.Add(Color.LightSteelBlue)
        colorList2.Add(Color.Beige)

    End Sub

    Private Sub TabControl_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl1.DrawItem

        Dim myTabControl As Windows.Forms.TabControl = CType(sender, Windows.Forms.TabControl)
        Dim tabName As String = myTabControl.TabPages(e.Index).Text

        Dim myDeviceContext As Graphics = e.Graphics
        Dim myFont As Font = myTabControl.Font
        Dim myStringFormat As StringFormat = New StringFormat()
        myStringFormat.Alignment = StringAlignment.Center
        myStringFormat.LineAlignment = StringAlignment.Center
        Dim myBrush As SolidBrush = New SolidBrush(Color.Black)
        Dim myHeaderRect As RectangleF = myTabControl.GetTabRect(e.Index)
        Dim rnd As New Random()
        Dim backcolor As SolidBrush = colorList.Item(rnd.Next(0, colorList.Count))

        ' Tabs 0 to 12 each get a fixed header color, for example tab 3 gets OrangeRed. Tabs from
        ' index 13 on get no fill here.
        Select Case e.Index
            Case 0
                myDeviceContext.FillRectangle(Brushes.Pink, myHeaderRect)
            Case 1
                myDeviceContext.FillRectangle(Brushes.Orange, myHeaderRect)
            Case 2
                myDeviceContext.FillRectangle(Brushes.Bisque, myHeaderRect)
            Case 3
                myDeviceContext.FillRectangle(Brushes.OrangeRed, myHeaderRect)
            Case 4
                myDeviceContext.FillRectangle(Brushes.YellowGreen, myHeaderRect)
            Case 5
                myDeviceContext.FillRectangle(Brushes.MediumTurquoise, myHeaderRect)
            Case 6
                myDeviceContext.FillRectangle(Brushes.MistyRose, myHeaderRect)
            Case 7
                myDeviceContext.FillRectangle(Brushes.DarkSeaGreen, myHeaderRect)
            Case 8
                myDeviceContext.FillRectangle(Brushes.LightBlue, myHeaderRect)
            Case 9
                myDeviceContext.FillRectangle(Brushes.PaleTurquoise, myHeaderRect)
            Case 10
                myDeviceContext.FillRectangle(Brushes.LightPink, myHeaderRect)
            Case 11
                myDeviceContext.FillRectangle(Brushes.LightSteelBlue, myHeaderRect)
            Case 12
                myDeviceContext.FillRectangle(Brushes.Beige, myHeaderRect)

        End Select

        ' The selected tab is painted white over its fixed color. Its text is drawn in black in a
        ' regular-style copy of the control's font.
        If myTabControl.SelectedIndex = e.Index Then
            myFont = New Font(myFont, FontStyle.Regular)
            myBrush.Dispose()
            myBrush = New SolidBrush(Color.Black)
            myDeviceContext.FillRectangle(Brushes.White, myHeaderRect)
        Else
        End If
        myDeviceContext.DrawString(tabName, myFont, myBrush, myHeaderRect, myStringFormat)
        myStringFormat.Dispose()
        myBrush.Dispose()
        ' Only a font created above is disposed. The control's own font stays in use.
        If myFont IsNot myTabControl.Font Then myFont.Dispose()

    End Sub
End Class
