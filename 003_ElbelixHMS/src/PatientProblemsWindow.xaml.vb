Imports HMSLibrary

''' <summary>
''' Picks problems for a visit. ProblemList holds the picked items; it stays Nothing when the
''' window is closed without a pick.
''' </summary>
Public Class PatientProblemsWindow

    Public Property ProblemList As List(Of PatientProblem)

End Class
