''' <summary>
''' A patient examination entry form behind the IHMSData contract: AddNew resets the inputs, sets
''' create mode and fills the health-status list. SaveData then copies the field values into one
''' examination record and passes it with ActionMode to the data layer. ID names the patient the
''' record belongs to, so it must be set before saving.
''' </summary>
Public Class PatientTestUserControl
    Implements HMSLibrary.IHMSData
    Public Property ActionMode As HMSLibrary.FormAction Implements HMSLibrary.IHMSData.ActionMode

    Public Sub AddNew() Implements HMSLibrary.IHMSData.AddNew
        Me.HealthStatusComboBox.SelectedIndex = -1
        Me.HeartBeatComboBox.SelectedIndex = -1
        Me.RemarksTextBox.Text = String.Empty
        Me.ExamDatePicker.SelectedDate = Date.Now
        ' Ending the calendar's display range at now keeps dates after today from being shown.
        Me.ExamDatePicker.DisplayDateEnd = Date.Now
        Me.ExamTime.Value = Date.Now
        ' SavePatientExam receives this mode, so a save after AddNew is treated as a new record.
        Me.ActionMode = HMSLibrary.FormAction.CreateNew
        Dim dl As New HMSDataLayer.MasterDataLayer
        Me.HealthStatusComboBox.ItemsSource = dl.GetLookupList(HMSDataLayer.LookupTypes.HealthStatus)
    End Sub

    Public Sub BackView() Implements HMSLibrary.IHMSData.BackView

    End Sub

    Public Function DataValidation() As Boolean Implements HMSLibrary.IHMSData.DataValidation

    End Function

    Public Sub FindData() Implements HMSLibrary.IHMSData.FindData

    End Sub

    Public Property ID As Integer Implements HMSLibrary.IHMSData.ID

    Public Sub LoadData(ID As Integer) Implements HMSLibrary.IHMSData.LoadData

    End Sub

    Public Function SaveData() As Boolean Implements HMSLibrary.IHMSData.SaveData
        Dim dl As New HMSDataLayer.PatientDataLayer
        Dim gEx As New HMSLibrary.PatientGeneralExmination

        With gEx
            .bpdown = Me.DownBpTextBox.Text
            .bpup = Me.UpBpTextBox.Text
            .examByDr = 0
            .examDate = Me.ExamDatePicker.SelectedDate
            .headcircumference = Me.HeadCircumferenceTextBox.Text
            ' SelectedValue comes from the lookup list bound in AddNew; with no selection it is
            ' Nothing.
            .healthStatus = Me.HealthStatusComboBox.SelectedValue
            .heartRate = Me.HeartRateTextBox.Text
            .height = Me.HeightTextBox.Text
            .notes = Me.RemarksTextBox.Text
            .patientId = Me.ID
            .pulse = Me.PulseTextBox.Text
            .respiration = Me.RespirationTextBox.Text
            .temperature = Me.TemperatureTextBox.Text
            .weight = Me.WeightTextBox.Text
        End With
        dl.SavePatientExam(gEx, ActionMode)
        ' Returns True whenever SavePatientExam returns without throwing.
        Return True
    End Function

End Class
