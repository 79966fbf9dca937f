Imports HMSLibrary

''' <summary>
''' Picks diagnosis for a visit. DiagnosisList holds the picked items; it stays Nothing when the
''' window is closed without a pick.
''' </summary>
Public Class PatientDiagnosisWindow

    Public Property DiagnosisList As List(Of PatientDiagnosis)

End Class
