' Stand-in for WPFSpark's ToggleSwitch: an on/off toggle button (the app reads and sets IsChecked).

Public Class ToggleSwitch
    Inherits ToggleButton
End Class
