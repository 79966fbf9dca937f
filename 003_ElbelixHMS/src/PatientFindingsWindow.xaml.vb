Imports HMSLibrary

''' <summary>
''' Picks findings for a visit. findingList holds the picked items; it stays Nothing when the
''' window is closed without a pick.
''' </summary>
Public Class PatientFindingsWindow

    Public Property findingList As List(Of PatientExamFinding)

End Class
