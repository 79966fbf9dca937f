''' <summary>
''' The patient discharge screen (the window its tile opens).
''' </summary>
Public Class PatientDischargeWindow

End Class
