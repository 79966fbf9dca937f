''' <summary>
''' The patient admission screen (the window its tile opens).
''' </summary>
Public Class PatientAdmissionWindow

End Class
