' Stand-in for the Extended WPF Toolkit's DateTimeUpDown: a text box holding a date/time Value,
' shown as Format/FormatString give it and read back from typed text when focus leaves.

Public Enum DateTimeFormat
    FullDateTime
    Custom
End Enum

Public Class DateTimeUpDown
    Inherits TextBox

    Public Shared ReadOnly ValueProperty As DependencyProperty =
        DependencyProperty.Register("Value", GetType(Date?), GetType(DateTimeUpDown),
                                    New FrameworkPropertyMetadata(Nothing, FrameworkPropertyMetadataOptions.BindsTwoWayByDefault,
                                                                  Sub(d, e) CType(d, DateTimeUpDown).ShowValue()))

    Public Property Value As Date?
        Get
            Return CType(GetValue(ValueProperty), Date?)
        End Get
        Set(value As Date?)
            SetValue(ValueProperty, value)
        End Set
    End Property

    Public Property Format As DateTimeFormat

    Public Property FormatString As String

    Private Sub ShowValue()
        If Value.HasValue Then
            Text = Value.Value.ToString(If(Format = DateTimeFormat.Custom, FormatString, "F"))
        Else
            Text = ""
        End If
    End Sub

    Protected Overrides Sub OnLostFocus(e As RoutedEventArgs)
        MyBase.OnLostFocus(e)
        Dim typed As Date
        If Date.TryParse(Text, typed) Then Value = typed Else Value = Nothing
    End Sub
End Class
