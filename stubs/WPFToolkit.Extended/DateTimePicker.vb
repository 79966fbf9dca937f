' Stand-in for the Extended WPF Toolkit's DateTimePicker: the same date/time Value box as
' DateTimeUpDown (no drop-down calendar).

Public Class DateTimePicker
    Inherits DateTimeUpDown
End Class
