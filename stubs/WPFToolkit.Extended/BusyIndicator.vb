' Stand-in for the Extended WPF Toolkit's BusyIndicator: the app only wraps content in it
' (IsBusy is never set), so it is a plain content control.

Public Class BusyIndicator
    Inherits ContentControl
End Class
