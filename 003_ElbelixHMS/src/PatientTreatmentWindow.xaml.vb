Imports HMSLibrary

''' <summary>
''' Picks treatment for a visit. PatientPrescriptionList holds the picked items; it stays Nothing when the
''' window is closed without a pick.
''' </summary>
Public Class PatientTreatmentWindow

    Public Property PatientPrescriptionList As List(Of PatientPrescription)

End Class
