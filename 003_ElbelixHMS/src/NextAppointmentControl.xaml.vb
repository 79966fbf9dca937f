' Schedules a patient appointment with a doctor and shows that doctor's existing appointments for
' the dates picked on the calendar. On load, AddNew fills the pickers and lookup lists and sets
' add mode. Choosing a doctor or changing the calendar selection reloads the grid. SaveData runs
' DataValidation first, then builds a PatientAppointment from the inputs and passes it, with
' ActionMode, to AppointmentDataLayer.
Imports System.Windows.Controls
Imports HMSLibrary
Imports HMSDataLayer

''' <summary>
''' Interaction logic for NextAppointmentControl.xaml
''' </summary>
Partial Public Class NextAppointmentControl
    Inherits UserControl
    Implements IHMSData

#Region "Public Properties"

    Public Property ID() As Integer Implements IHMSData.ID

    ''' <summary>
    ''' Checks patient, then doctor, then date, and stops at the first failure, so each call shows
    ''' at most one message. Any exception, such as SelectedItem being Nothing, is logged and the
    ''' result stays False.
    ''' </summary>
    Public Function DataValidation() As Boolean Implements IHMSData.DataValidation
        Dim IsValidated As Boolean = False

        Try
            If String.IsNullOrEmpty(PatientControl.SelectedItem.DisplayName) Then
                CommonMessages.ShowValidationMsg("Please select patient!")
                Exit Function
            End If

            If String.IsNullOrEmpty(AssignedDrComboBox.Text) Then
                CommonMessages.ShowValidationMsg("Please select doctor!")
                Exit Function
            End If

            ' The full date and time are compared with now, so a time earlier today is rejected as
            ' well as a past day.
            If AppointDateDatePicker.Value < Date.Now Then
                CommonMessages.ShowValidationMsg("Selected date should not be less than current date!")
                Exit Function
            End If

            IsValidated = True

        Catch ex As Exception
            LogError(ex)
        End Try

        Return IsValidated
    End Function

    Public Sub LoadData(ByVal ID As Integer) Implements IHMSData.LoadData

    End Sub

    Public Function SaveData() As Boolean Implements IHMSData.SaveData
        If DataValidation() = False Then
            Return False
        End If

        Dim controller As New AppointmentDataLayer
        Dim _patientAppointment As New PatientAppointment
        _patientAppointment.patientId = PatientControl.SelectedItem.Id
        _patientAppointment.consultingDoc = AssignedDrComboBox.SelectedValue
        _patientAppointment.appDataTime = AppointDateDatePicker.Value
        _patientAppointment.appointmentType = AppointmentTypeComboBox.SelectedValue
        _patientAppointment.appConfirm = ConfirmRadioButton.IsChecked
        _patientAppointment.appTentative = TentativeRadioButton.IsChecked

        ' Only -1 from SaveAppointment counts as success. Any other value ends the function
        ' without a Return, so it yields the Boolean default False.
        If controller.SaveAppointment(_patientAppointment, ActionMode) = -1 Then
            Return True
        Else
        End If
    End Function

    Public Property ActionMode() As FormAction Implements IHMSData.ActionMode

    Private Sub NextAppointmentControl_Loaded(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs) Handles Me.Loaded
        PatientControl.LoadData(False)
        AddNew()
    End Sub

    ''' <summary>
    ''' Resets the form for a new entry. It moves both date controls to now, sets ActionMode to ADD
    ''' and refetches the type and doctor lists.
    ''' </summary>
    Public Sub AddNew() Implements IHMSData.AddNew
        AppointmentCalendar.SelectedDate = Date.Now
        AppointDateDatePicker.Value = Date.Now
        PatientControl.LoadData(False)

        Me.ActionMode = FormAction.ADD
        Dim controller As New MasterDataLayer
        AppointmentTypeComboBox.ItemsSource = controller.GetLookupList(LookupTypes.AppointmentType)
        AssignedDrComboBox.ItemsSource = controller.GetDoctorsLookList
    End Sub

    Public Sub FindData() Implements IHMSData.FindData
        MainGrid.Visibility = Windows.Visibility.Collapsed
    End Sub

    Public Sub BackView() Implements IHMSData.BackView
        MainGrid.Visibility = Windows.Visibility.Visible
    End Sub

    Private Sub DeleteButton_Click(ByVal sender As Object, ByVal e As System.Windows.RoutedEventArgs)

    End Sub

#End Region

    Private Sub AppointmentCalendar_SelectedDatesChanged(sender As Object, e As System.Windows.Controls.SelectionChangedEventArgs) Handles AppointmentCalendar.SelectedDatesChanged
        FillPatientAppointment()
    End Sub

    Private Sub AssignedDrComboBox_SelectionChanged(sender As Object, e As System.Windows.Controls.SelectionChangedEventArgs) Handles AssignedDrComboBox.SelectionChanged
        FillPatientAppointment()
    End Sub

    ''' <summary>
    ''' With one selected date, the range starts and ends on that day. A selection from the 3rd to
    ''' the 5th gives the first and last items, the 3rd and the 5th. Without a doctor nothing is
    ''' queried, which is the case when AddNew moves the calendar before a doctor is chosen.
    ''' </summary>
    Private Sub FillPatientAppointment()
        If AssignedDrComboBox.SelectedItem Is Nothing Then
            Exit Sub
        End If

        Dim controller As New AppointmentDataLayer
        Dim startDate As Date = AppointmentCalendar.SelectedDates.Item(0)
        Dim endDate = startDate

        If AppointmentCalendar.SelectedDates.Count > 1 Then
            endDate = AppointmentCalendar.SelectedDates.Item(AppointmentCalendar.SelectedDates.Count - 1)
        Else
        End If

        Dim _appointments As List(Of PatientAppointment) = controller.GetAppointments(AssignedDrComboBox.SelectedValue, startDate, endDate)
        AppointmentDataGrid.ItemsSource = _appointments

    End Sub


    Public Sub New(_PatientID As Long)

        InitializeComponent()

        PatientID = _PatientID

    End Sub

    Private PatientID As Long

 
End Class
