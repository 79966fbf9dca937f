Imports System.Collections.ObjectModel
Imports HMSLibrary
Imports HMSDataLayer

''' <summary>
''' Picks problems for a visit. ProblemList holds the picked items; it stays Nothing when the
''' window is closed without a pick.
''' </summary>
Public Class PatientProblemsWindow

    Public Property ProblemList As List(Of PatientProblem)
    Dim picked As New ObservableCollection(Of PatientProblem)

    Private Sub PatientProblemsWindow_Loaded(sender As Object, e As RoutedEventArgs) Handles Me.Loaded
        Dim dl As New MasterDataLayer
        CategoryComboBox.ItemsSource = dl.GetLookupList(LookupTypes.ProblemCategory)
        DoctorComboBox.ItemsSource = dl.GetDoctorsLookList()
        PeriodComboBox.ItemsSource = dl.GetLookupList(LookupTypes.Periods)
        TimingComboBox.ItemsSource = dl.GetLookupList(LookupTypes.ProblemTiming)
        DurationComboBox.ItemsSource = dl.GetLookupList(LookupTypes.ProblemDuration)
        LocationComboBox.ItemsSource = dl.GetLookupList(LookupTypes.ProblemLocation)
        SeverityComboBox.ItemsSource = dl.GetLookupList(LookupTypes.Severity)
        ReportedDatePicker.SelectedDate = Today
        PickedDataGrid.ItemsSource = picked
    End Sub

    Private Sub CategoryComboBox_SelectionChanged(sender As Object, e As SelectionChangedEventArgs) Handles CategoryComboBox.SelectionChanged
        If CategoryComboBox.SelectedValue Is Nothing Then Exit Sub
        ProblemComboBox.ItemsSource = New MasterDataLayer().GetProblemsCategoryWiseList(CInt(CategoryComboBox.SelectedValue))
    End Sub

    Private Sub AddButton_Click(sender As Object, e As RoutedEventArgs) Handles AddButton.Click
        If ProblemComboBox.SelectedValue Is Nothing Then
            CommonMessages.ShowValidationMsg("Please select problem!")
            Exit Sub
        End If
        ' Unpicked look-ups are sent as 0, as the other screens send them.
        picked.Add(New PatientProblem With {.problem = CInt(ProblemComboBox.SelectedValue), .problemName = ProblemComboBox.Text,
            .reportedDateTime = If(ReportedDatePicker.SelectedDate, Today), .reportedDr = If(DoctorComboBox.SelectedValue, 0),
            .period = Val(PeriodTextBox.Text),
            .problemPeriod = If(PeriodComboBox.SelectedValue, 0), .problemPeriodName = PeriodComboBox.Text,
            .problemTiming = If(TimingComboBox.SelectedValue, 0), .problemTimingName = TimingComboBox.Text,
            .problemDuration = If(DurationComboBox.SelectedValue, 0), .problemDurationName = DurationComboBox.Text,
            .problemLocation = If(LocationComboBox.SelectedValue, 0), .problemLocationName = LocationComboBox.Text,
            .severity = If(SeverityComboBox.SelectedValue, 0), .severityName = SeverityComboBox.Text,
            .comments = CommentsTextBox.Text.Trim})
    End Sub

    Private Sub OKButton_Click(sender As Object, e As RoutedEventArgs) Handles OKButton.Click
        ProblemList = picked.ToList()
        Close()
    End Sub

End Class
