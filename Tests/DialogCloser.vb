Imports System.Windows.Forms

' The data layer's message boxes are WinForms windows, which Mono does not open safely from
' several threads at once, and DialogCloser closes every open dialog: so tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Closes the message boxes that the data layer opens, as they open, and keeps their captions.
''' Use it around a call: Using closer As New DialogCloser ... End Using.
''' </summary>
Public Class DialogCloser
    Implements IDisposable
    Private WithEvents closeTimer As New Timer With {.Interval = 50}
    Public ReadOnly Property Captions As New List(Of String)

    Public Sub New()
        closeTimer.Start()
    End Sub

    Private Sub closeTimer_Tick(sender As Object, e As EventArgs) Handles closeTimer.Tick
        For Each dialog As Form In Application.OpenForms.Cast(Of Form).ToList()
            Captions.Add(dialog.Text)
            dialog.Close()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        closeTimer.Dispose()
    End Sub
End Class
