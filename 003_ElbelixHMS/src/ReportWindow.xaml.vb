''' <summary>
''' The reports screen (the window its tile opens).
''' </summary>
Public Class ReportWindow

End Class
