' Stand-in for the Extended WPF Toolkit's WatermarkTextBox: a TextBox that shows its Watermark
' in grey while its text is empty.

Public Class WatermarkTextBox
    Inherits TextBox

    Public Shared ReadOnly WatermarkProperty As DependencyProperty =
        DependencyProperty.Register("Watermark", GetType(Object), GetType(WatermarkTextBox),
                                    New PropertyMetadata(Nothing, Sub(d, e) CType(d, WatermarkTextBox).ShowWatermark()))

    Public Property Watermark As Object
        Get
            Return GetValue(WatermarkProperty)
        End Get
        Set(value As Object)
            SetValue(WatermarkProperty, value)
        End Set
    End Property

    Protected Overrides Sub OnTextChanged(e As TextChangedEventArgs)
        MyBase.OnTextChanged(e)
        ShowWatermark()
    End Sub

    Private Sub ShowWatermark()
        If Text = "" AndAlso Watermark IsNot Nothing Then
            Dim hint As New TextBlock With {.Text = Watermark.ToString(), .Foreground = Brushes.Gray, .Margin = New Thickness(2, 0, 0, 0)}
            Background = New VisualBrush(hint) With {.Stretch = Stretch.None, .AlignmentX = AlignmentX.Left}
        Else
            ClearValue(BackgroundProperty)
        End If
    End Sub
End Class
