''' <summary>
''' The patient registration screen (the window its tile opens).
''' </summary>
Public Class PatientRegistrationWindow

End Class
