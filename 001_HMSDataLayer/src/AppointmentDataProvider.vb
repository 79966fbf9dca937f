' Abstract contract for appointment storage: save an appointment by form mode, fetch a doctor's
' appointments in a date range, and list today's patients.
Imports HMSLibrary
Public MustInherit Class AppointmentDataProvider
    Public MustOverride Function SaveAppointment(ByVal sender As PatientAppointment, ByVal Mode As FormAction) As Integer
    Public MustOverride Function GetAppointments(ByVal drID As Integer, ByVal startDate As DateTime, ByVal endDate As DateTime) As List(Of PatientAppointment)
    Public MustOverride Function GetTodayAppointmentList(ByVal drID As Integer) As List(Of Lookups)
End Class
