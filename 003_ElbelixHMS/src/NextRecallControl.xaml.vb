' A WPF control for recording a patient recall as an alert. Loading it resets the date and time to
' now, sets add mode and fills the recall type, status, doctor, procedure and investigation lists
' from MasterDataLayer. Two radio buttons choose whether the procedure list or the investigation
' list is enabled. SaveData validates the form, then builds one Alerts record from the on-screen
' values and passes it to SaveAlert with the current ActionMode.
Imports HMSDataLayer
Imports HMSLibrary
Imports System.Windows.Markup
Partial Public Class NextRecallControl
    Implements IHMSData
    Public Property ID As Integer Implements HMSLibrary.IHMSData.ID
    Public Property ActionMode As FormAction Implements HMSLibrary.IHMSData.ActionMode
    Dim PatientID As Long

    ''' <summary>
    ''' Checks the date before the doctor and stops at the first missing value, so each call shows
    ''' at most one message. Any exception is logged and the result stays False.
    ''' </summary>
    Public Function DataValidation() As Boolean Implements IHMSData.DataValidation
        Dim bValid As Boolean = False

        Try
            If Not RecallDateDatePicker.SelectedDate.HasValue Then
                CommonMessages.ShowValidationMsg("Please select date!")
                Exit Try
            End If

            ' The doctor check tests the combo box's text, so typed text passes as well as a
            ' picked item.
            If String.IsNullOrEmpty(AssignedDrComboBox.Text) Then
                CommonMessages.ShowValidationMsg("Please select doctor!")
                Exit Try
            End If

            bValid = True
        Catch ex As Exception
            AppCommon.LogError(ex)
        End Try

        Return bValid

    End Function

    Public Sub LoadData(ID As Integer) Implements IHMSData.LoadData
        Me.ActionMode = FormAction.EDIT
    End Sub
    Public Function SaveData() As Boolean Implements IHMSData.SaveData

        ' Validation runs first, which guarantees SelectedDate has a value before .Value is read
        ' below.
        If DataValidation() = False Then Return False
        Dim mdl As New MasterDataLayer
        ' If ProcedureRadioButton is not checked, the investigation text is used. AlertDate joins
        ' the picker's date with the time control's time of day: 5 March plus 14:30 gives 5 March
        ' 14:30. An empty time control adds midnight.
        Dim alert As New Alerts With {.Subject = RecallTypeComboBox.Text, .CreatedBy = AppCommon.loginInfo.UserID,
            .Note = String.Join(", ", AssignedDrComboBox.Text, If(ProcedureRadioButton.IsChecked, ProcedureComboBox.Text, InvestigationComboBox.Text), RecallStatusComboBox.Text),
            .AlertDate = RecallDateDatePicker.SelectedDate.Value.Date + RecallTime.Value.GetValueOrDefault.TimeOfDay}
        If mdl.SaveAlert(alert, ActionMode) Then
            Return True
        Else

        End If


    End Function
    Private Sub NextRecallControl_Loaded(sender As Object, e As System.Windows.RoutedEventArgs) Handles Me.Loaded
        ' Every Loaded event puts the form back into add mode with fresh lists.
        AddNew()
    End Sub
    Public Sub AddNew() Implements IHMSData.AddNew

        RecallDateDatePicker.SelectedDate = DateTime.Now
        RecallTime.Value = DateTime.Now
        ' This mode is the value SaveData later passes to SaveAlert.
        ActionMode = FormAction.ADD

        Dim mdl As New MasterDataLayer

        RecallTypeComboBox.ItemsSource = mdl.GetLookupList(HMSDataLayer.LookupTypes.RecallType)

        RecallStatusComboBox.ItemsSource = mdl.GetLookupList(HMSDataLayer.LookupTypes.RecallStatus)


        AssignedDrComboBox.ItemsSource = mdl.GetDoctorsLookList()
        ProcedureComboBox.ItemsSource = mdl.GetTreatmentProceduresList()
        InvestigationComboBox.ItemsSource = mdl.GetInvestigationList()
    End Sub

    Public Sub FindData() Implements IHMSData.FindData

        ' BackView makes the grid visible again.
        MainGrid.Visibility = Windows.Visibility.Collapsed

        Dim mdl As New MasterDataLayer
        mdl.GetAlertsList()


    End Sub

    Public Sub BackView() Implements IHMSData.BackView
        MainGrid.Visibility = Windows.Visibility.Visible
    End Sub

    Private Sub DeleteButton_Click(sender As Object, e As System.Windows.RoutedEventArgs)

    End Sub
    Public Sub New(_PatientID As Long)

        InitializeComponent()
        PatientID = _PatientID


    End Sub

    Private Sub InvestigationRadioButton_Click(sender As Object, e As RoutedEventArgs) Handles InvestigationRadioButton.Click
        If InvestigationRadioButton.IsChecked = True Then
            InvestigationComboBox.IsEnabled = True
            ProcedureComboBox.IsEnabled = False
        Else
            InvestigationComboBox.IsEnabled = False
        End If
    End Sub

    Private Sub ProcedureRadioButton_Click(sender As Object, e As RoutedEventArgs) Handles ProcedureRadioButton.Click
        If ProcedureRadioButton.IsChecked = True Then
            ProcedureComboBox.IsEnabled = True
            InvestigationComboBox.IsEnabled = False
        Else
            ProcedureComboBox.IsEnabled = False
        End If
    End Sub
End Class
