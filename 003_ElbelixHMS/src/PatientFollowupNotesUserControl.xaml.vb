' Sets up the form for a patient's follow-up visit. AddNew clears the doctor, status, room and
' complaint selections and the remarks, and puts today in the visit date. It then fills each combo
' box from a MasterDataLayer lookup. Three clickable text blocks each open a modal
' AppointmentWindow for the current ID, and each sets a different FormType. Those clicks do
' nothing until ID holds a nonzero value.
Imports System.Windows.Controls
Imports HMSLibrary
Imports HMSDataLayer
Imports System.Windows.Input

Partial Public Class PatientFollowupNotesUserControl
    Implements IHMSData
    Public Property ActionMode As FormAction Implements IHMSData.ActionMode

    Public Sub AddNew() Implements IHMSData.AddNew
        ' The selections are cleared before new item sources are set, so no earlier choice is left
        ' selected.
        ConsultingDocComboBox.SelectedIndex = -1
        VisitStatusComboBox.SelectedIndex = -1
        RoomComboBox.SelectedIndex = -1
        CompalinedComplaintsComboBox.SelectedIndex = -1
        RemarksTextBox.Text = String.Empty

        VisitDateDatePicker.SelectedDate = Date.Now
        ' Capping DisplayDateEnd at now stops the picker from offering dates after today. A visit
        ' cannot be given a future date.
        VisitDateDatePicker.DisplayDateEnd = Date.Now
        ActionMode = FormAction.AddNew
        ' A new MasterDataLayer is created on each call, so every AddNew reloads all four lists.
        Dim mas As New MasterDataLayer
        VisitStatusComboBox.ItemsSource = mas.GetLookupList(HMSDataLayer.LookupTypes.VisitStatus)
        ConsultingDocComboBox.ItemsSource = mas.GetDoctorsLookList()

        Dim rooms As List(Of Rooms) = mas.GetRoomsList()
        RoomComboBox.ItemsSource = rooms
        CompalinedComplaintsComboBox.ItemsSource = mas.GetComplaintLookList()
    End Sub

    Public Sub BackView() Implements IHMSData.BackView

    End Sub

    Public Function DataValidation() As Boolean Implements IHMSData.DataValidation

    End Function

    Public Sub FindData() Implements IHMSData.FindData

    End Sub

    Public Property ID As Integer Implements IHMSData.ID

    Public Sub LoadData(ID As Integer) Implements IHMSData.LoadData

    End Sub

    Public Function SaveData() As Boolean Implements IHMSData.SaveData

    End Function

    
    Private Sub NextAppointmentTextBlock_MouseLeftButtonDown(sender As Object, e As MouseButtonEventArgs) Handles NextAppointmentTextBlock.MouseLeftButtonDown
        ' An ID of 0 is taken to mean there is no record yet, so the click is ignored.
        If ID = 0 Then
            Return
        End If
        Dim window As New AppointmentWindow(ID)
        window.FormType = FormsList.NextAppointment
        ' ShowDialog blocks this control until the appointment window closes.
        window.ShowDialog()
    End Sub

    Private Sub NextContactTextBlock_MouseLeftButtonDown(sender As Object, e As MouseButtonEventArgs) Handles NextContactTextBlock.MouseLeftButtonDown
        If ID = 0 Then
            Return
        End If
        Dim window As New AppointmentWindow(ID)
        ' The same window is used for next appointment, contact and recall. Only FormType tells it
        ' which one to show.
        window.FormType = FormsList.NextContact
        window.ShowDialog()

    End Sub

    Private Sub NextRecallTextBlock_MouseLeftButtonDown(sender As Object, e As MouseButtonEventArgs) Handles NextRecallTextBlock.MouseLeftButtonDown
        If ID = 0 Then
            Return
        End If
        Dim window As New AppointmentWindow(ID)
        window.FormType = FormsList.NextRecall
        window.ShowDialog()

    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
End Class
