' Reads a doctor's appointments through stored procedures and writes new ones back, as the
' concrete appointment provider. GetAppointments runs Proc_GetPatientAppointmentList for a doctor
' and date range, building one PatientAppointment per row. GetTodayAppointmentList reuses it with
' today as both bounds and reduces each row to a patient id and name pair. SaveAppointment packs
' an appointment into a positional parameter array for the insert procedure.
Imports HMSLibrary
Public Class AppointmentDataLayer
    Inherits AppointmentDataProvider

    Dim SQLQuery As String = String.Empty

    Public Overrides Function GetAppointments(ByVal drID As Integer, ByVal startDate As Date, ByVal endDate As Date) As System.Collections.Generic.List(Of PatientAppointment)
        Dim objList As New List(Of PatientAppointment)

        ' Arguments are passed positionally, so their order must match the procedure's parameter
        ' order.
        Dim reader As IDataReader = DataCommon.db.ExecuteReader("Proc_GetPatientAppointmentList", drID, startDate, endDate)
        Do While reader.Read
            Dim appDt As New PatientAppointment
            appDt.appDataTime = reader("AppDataTime")
            appDt.patientId = reader("PatientId")
            appDt.PatientName = reader("PatientName")
            appDt.AppointmentTypeName = reader("AppointmentType")
            ' Only AppConfirm is passed through DBNullCheck; the other columns are assigned as
            ' read.
            appDt.appConfirm = DataCommon.DBNullCheck(reader("AppConfirm"))
            objList.Add(appDt)
        Loop
        reader.Close()
        Return objList
    End Function

    ''' <summary>
    ''' Today's appointments of the doctor: ID is the patient's id, Name the patient's name.
    ''' </summary>
    Public Overrides Function GetTodayAppointmentList(ByVal drID As Integer) As List(Of Lookups)
        Dim objList As New List(Of Lookups)
        For Each appDt In GetAppointments(drID, Today, Today)
            objList.Add(New Lookups With {.ID = appDt.patientId, .Name = appDt.PatientName})
        Next
        Return objList
    End Function

    Public Overrides Function SaveAppointment(ByVal sender As PatientAppointment, ByVal Mode As FormAction) As Integer
        ' The second slot is always DBNull, and the array order must follow the insert procedure's
        ' parameters.
        Dim params() As Object = {sender.patientId, _
                                  DBNull.Value, _
                                  sender.consultingDoc, _
                                  sender.appDataTime, _
                                  sender.appointmentType, _
                                  sender.appointmentStatus, _
                                  sender.appConfirm, _
                                  sender.appTentative}

        If Mode = FormAction.InsertAction Then
            DataCommon.db.ExecuteScalar("Proc_Insert_PatientAppointment", params)
            CommonMessages.ShowGeneralMsg("New Appointment Created", "HMS")
        ElseIf Mode = FormAction.UpdateAction Then
        End If
        ' The scalar from the insert is discarded, so callers always get -1.
        Return -1
    End Function
End Class
