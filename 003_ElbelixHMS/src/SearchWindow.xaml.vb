''' <summary>
''' The search screen (the window its tile opens).
''' </summary>
Public Class SearchWindow

End Class
