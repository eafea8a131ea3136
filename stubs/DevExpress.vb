' Stand-in for the DevExpress splash-screen manager and wait form (not served by any registry
' here). ShowForm shows the given wait form without blocking, SetWaitFormDescription passes a line
' of text to it and CloseForm closes it; all three may be called from any thread and never wait.

Namespace DevExpress.XtraWaitForm

    ''' <summary>
    ''' Base of a wait form: a plain form the splash-screen manager shows while work runs.
    ''' </summary>
    Public Class WaitForm
        Inherits Form

        Public Overridable Sub SetCaption(caption As String)
        End Sub

        Public Overridable Sub SetDescription(description As String)
        End Sub

        ' A wait form does not take the focus from the form that is working.
        Protected Overrides ReadOnly Property ShowWithoutActivation As Boolean
            Get
                Return True
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraSplashScreen

    ''' <summary>
    ''' Shows one wait form at a time. The form is created and shown on the thread of the parent
    ''' form given to ShowForm; calls from other threads are passed to that thread with BeginInvoke,
    ''' so no call ever waits for the form.
    ''' </summary>
    Public Class SplashScreenManager
        Inherits System.ComponentModel.Component

        Private Shared ReadOnly _lock As New Object
        Private Shared _form As Form
        ' The parent given to ShowForm: its thread shows the form, so a close from another thread
        ' goes there too (while Show is still creating the form, the form itself cannot tell).
        Private Shared _owner As Control
        ' Bumped by every ShowForm and CloseForm, so a show still queued for the UI thread is
        ' dropped when a CloseForm came after it.
        Private Shared _request As Integer
        Private Shared _description As String
        Private Shared ReadOnly _default As New SplashScreenManager

        Private Sub New()
        End Sub

        Public Sub New(parentForm As Form, waitFormType As Type, fadeIn As Boolean, fadeOut As Boolean)
        End Sub

        Public Property ClosingDelay As Integer

        ''' <summary>
        ''' The manager whose SetWaitFormDescription reaches the wait form shown by ShowForm.
        ''' </summary>
        Public Shared ReadOnly Property [Default] As SplashScreenManager
            Get
                Return _default
            End Get
        End Property

        Public Shared Sub ShowForm(parentForm As Form, waitFormType As Type, fadeIn As Boolean, fadeOut As Boolean, throwIfOpen As Boolean)
            Dim request As Integer
            SyncLock _lock
                If _form IsNot Nothing AndAlso Not _form.IsDisposed Then
                    Return
                End If
                _request += 1
                request = _request
                _description = Nothing
                _owner = parentForm
            End SyncLock
            If parentForm IsNot Nothing AndAlso parentForm.InvokeRequired Then
                parentForm.BeginInvoke(New Action(Sub() ShowNow(waitFormType, request)))
            Else
                ShowNow(waitFormType, request)
            End If
        End Sub

        Private Shared Sub ShowNow(waitFormType As Type, request As Integer)
            SyncLock _lock
                If request <> _request Then
                    Return
                End If
            End SyncLock
            Dim f As Form = CType(Activator.CreateInstance(waitFormType), Form)
            SyncLock _lock
                If request <> _request Then
                    f.Dispose()
                    Return
                End If
                _form = f
            End SyncLock
            f.ShowInTaskbar = False
            f.TopMost = True
            f.StartPosition = FormStartPosition.CenterScreen
            f.Show()
            Dim description As String
            SyncLock _lock
                description = _description
            End SyncLock
            If description IsNot Nothing AndAlso TypeOf f Is XtraWaitForm.WaitForm Then
                CType(f, XtraWaitForm.WaitForm).SetDescription(description)
            End If
            f.Refresh()
        End Sub

        Public Shared Sub CloseForm(throwIfNotOpen As Boolean)
            Dim f As Form
            SyncLock _lock
                _request += 1
                f = _form
                _form = Nothing
            End SyncLock
            If f Is Nothing OrElse f.IsDisposed Then
                Return
            End If
            Dim owner As Control = If(_owner, f)
            If owner.InvokeRequired Then
                owner.BeginInvoke(New Action(AddressOf f.Close))
            Else
                f.Close()
            End If
        End Sub

        Public Sub SetWaitFormDescription(description As String)
            Dim f As Form
            SyncLock _lock
                _description = description
                f = _form
            End SyncLock
            Dim w As XtraWaitForm.WaitForm = TryCast(f, XtraWaitForm.WaitForm)
            If w Is Nothing OrElse w.IsDisposed Then
                Return
            End If
            If w.InvokeRequired Then
                w.BeginInvoke(New Action(Sub() ShowDescription(w, description)))
            Else
                ShowDescription(w, description)
            End If
        End Sub

        Private Shared Sub ShowDescription(w As XtraWaitForm.WaitForm, description As String)
            If w.IsDisposed Then
                Return
            End If
            w.SetDescription(description)
            w.Refresh()
        End Sub
    End Class

End Namespace
