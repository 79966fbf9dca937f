''' <summary>
''' The patient visit screen (the window its tile opens).
''' </summary>
Public Class PatientVisitWindow

End Class
