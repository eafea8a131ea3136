''' <summary>
''' The wait form the splash screen manager shows while a search or load runs: Label1 holds the
''' caption and Label2 the description the callers set through SetWaitFormDescription.
''' </summary>
Public Class WaitForm1

    Public Overrides Sub SetCaption(ByVal caption As String)
        MyBase.SetCaption(caption)
        Me.Label1.Text = caption
    End Sub

    Public Overrides Sub SetDescription(ByVal description As String)
        MyBase.SetDescription(description)
        Me.Label2.Text = description
    End Sub

End Class
